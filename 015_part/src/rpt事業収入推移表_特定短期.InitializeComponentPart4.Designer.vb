Partial Public Class rpt事業収入推移表_特定短期
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは Active Reports デザイナで必要です。
    'Active Reports デザイナを使用して変更できます。 
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt事業収入推移表_特定短期))
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Txt対前年比合計, Me.Txt対前年比12, Me.Txt対前年比11, Me.Txt対前年比10, Me.Txt対前年比平均, Me.Label11, Me.Txt対前年比1, Me.Txt対前年比9, Me.Txt対前年比8, Me.Txt対前年比7, Me.Txt対前年比6, Me.Txt対前年比5, Me.Txt対前年比4, Me.Txt対前年比3, Me.Txt対前年比2, Me.Txt前年平均, Me.Txt前年2, Me.Txt前年3, Me.Txt前年4, Me.Txt前年5, Me.Txt前年6, Me.Txt前年7, Me.Txt前年8, Me.Txt前年9, Me.Txt前年10, Me.Txt前年11, Me.Txt前年12, Me.Txt前年合計, Me.Txt前年1, Me.Label10, Me.Txt総合計1, Me.Txt総合計平均, Me.Txt総合計合計, Me.Txt総合計12, Me.Txt総合計11, Me.Txt総合計10, Me.Txt総合計9, Me.Txt総合計8, Me.Txt総合計7, Me.Txt総合計6, Me.Txt総合計5, Me.Txt総合計4, Me.Txt総合計3, Me.Txt総合計2, Me.Label9, Me.Txt付帯サービス1, Me.Txt付帯サービス2, Me.Txt付帯サービス3, Me.Txt付帯サービス4, Me.Txt付帯サービス5, Me.Txt付帯サービス6, Me.Txt付帯サービス7, Me.Txt付帯サービス8, Me.Txt付帯サービス9, Me.Txt付帯サービス10, Me.Txt付帯サービス11, Me.Txt付帯サービス12, Me.Txt付帯サービス合計, Me.Txt付帯サービス平均, Me.Label8, Me.Line39, Me.Line40, Me.Line41, Me.Line42, Me.Line43, Me.Line45, Me.Line46, Me.Line47, Me.Line48, Me.Line49, Me.Line50, Me.Line51, Me.Line52, Me.Line53, Me.Line54, Me.Line55, Me.Line56, Me.Line57, Me.Line58, Me.Line59})
        Me.GroupFooter1.Height = 0.5354331!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Txt対前年比合計
        '
        Me.Txt対前年比合計.DataField = ""
        Me.Txt対前年比合計.DistinctField = ""
        Me.Txt対前年比合計.Height = 0.1338583!
        Me.Txt対前年比合計.Left = 9.732285!
        Me.Txt対前年比合計.MultiLine = False
        Me.Txt対前年比合計.Name = "Txt対前年比合計"
        Me.Txt対前年比合計.OutputFormat = resources.GetString("Txt対前年比合計.OutputFormat")
        Me.Txt対前年比合計.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比合計.ShrinkToFit = True
        Me.Txt対前年比合計.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比合計.SummaryGroup = ""
        Me.Txt対前年比合計.Text = "100.0%"
        Me.Txt対前年比合計.Top = 0.4015748!
        Me.Txt対前年比合計.Width = 0.748032!
        '
        'Txt対前年比12
        '
        Me.Txt対前年比12.DataField = ""
        Me.Txt対前年比12.DistinctField = ""
        Me.Txt対前年比12.Height = 0.1338583!
        Me.Txt対前年比12.Left = 9.070868!
        Me.Txt対前年比12.MultiLine = False
        Me.Txt対前年比12.Name = "Txt対前年比12"
        Me.Txt対前年比12.OutputFormat = resources.GetString("Txt対前年比12.OutputFormat")
        Me.Txt対前年比12.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比12.ShrinkToFit = True
        Me.Txt対前年比12.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比12.SummaryGroup = ""
        Me.Txt対前年比12.Text = "100.0%"
        Me.Txt対前年比12.Top = 0.4015748!
        Me.Txt対前年比12.Width = 0.6614173!
        '
        'Txt対前年比11
        '
        Me.Txt対前年比11.DataField = ""
        Me.Txt対前年比11.DistinctField = ""
        Me.Txt対前年比11.Height = 0.1338583!
        Me.Txt対前年比11.Left = 8.409451!
        Me.Txt対前年比11.MultiLine = False
        Me.Txt対前年比11.Name = "Txt対前年比11"
        Me.Txt対前年比11.OutputFormat = resources.GetString("Txt対前年比11.OutputFormat")
        Me.Txt対前年比11.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比11.ShrinkToFit = True
        Me.Txt対前年比11.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比11.SummaryGroup = ""
        Me.Txt対前年比11.Text = "100.0%"
        Me.Txt対前年比11.Top = 0.4015748!
        Me.Txt対前年比11.Width = 0.6614173!
        '
        'Txt対前年比10
        '
        Me.Txt対前年比10.DataField = ""
        Me.Txt対前年比10.DistinctField = ""
        Me.Txt対前年比10.Height = 0.1338583!
        Me.Txt対前年比10.Left = 7.748034!
        Me.Txt対前年比10.MultiLine = False
        Me.Txt対前年比10.Name = "Txt対前年比10"
        Me.Txt対前年比10.OutputFormat = resources.GetString("Txt対前年比10.OutputFormat")
        Me.Txt対前年比10.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比10.ShrinkToFit = True
        Me.Txt対前年比10.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比10.SummaryGroup = ""
        Me.Txt対前年比10.Text = "100.0%"
        Me.Txt対前年比10.Top = 0.4015748!
        Me.Txt対前年比10.Width = 0.6614173!
        '
        'Txt対前年比平均
        '
        Me.Txt対前年比平均.DataField = ""
        Me.Txt対前年比平均.DistinctField = ""
        Me.Txt対前年比平均.Height = 0.1338583!
        Me.Txt対前年比平均.Left = 10.48031!
        Me.Txt対前年比平均.MultiLine = False
        Me.Txt対前年比平均.Name = "Txt対前年比平均"
        Me.Txt対前年比平均.OutputFormat = resources.GetString("Txt対前年比平均.OutputFormat")
        Me.Txt対前年比平均.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比平均.ShrinkToFit = True
        Me.Txt対前年比平均.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比平均.SummaryGroup = ""
        Me.Txt対前年比平均.Text = "100.0%"
        Me.Txt対前年比平均.Top = 0.4015748!
        Me.Txt対前年比平均.Width = 0.6614173!
        '
        'Label11
        '
        Me.Label11.Height = 0.1338583!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 0.03937008!
        Me.Label11.Name = "Label11"
        Me.Label11.Padding = New GrapeCity.ActiveReports.PaddingEx(3, 0, 0, 0)
        Me.Label11.Style = ""
        Me.Label11.Text = "対前年比"
        Me.Label11.Top = 0.4015748!
        Me.Label11.Width = 1.755906!
        '
        'Txt対前年比1
        '
        Me.Txt対前年比1.DataField = ""
        Me.Txt対前年比1.DistinctField = ""
        Me.Txt対前年比1.Height = 0.1338583!
        Me.Txt対前年比1.Left = 1.795276!
        Me.Txt対前年比1.MultiLine = False
        Me.Txt対前年比1.Name = "Txt対前年比1"
        Me.Txt対前年比1.OutputFormat = resources.GetString("Txt対前年比1.OutputFormat")
        Me.Txt対前年比1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比1.ShrinkToFit = True
        Me.Txt対前年比1.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比1.SummaryGroup = ""
        Me.Txt対前年比1.Text = "100.0%"
        Me.Txt対前年比1.Top = 0.4015748!
        Me.Txt対前年比1.Width = 0.6614173!
        '
        'Txt対前年比9
        '
        Me.Txt対前年比9.DataField = ""
        Me.Txt対前年比9.DistinctField = ""
        Me.Txt対前年比9.Height = 0.1338583!
        Me.Txt対前年比9.Left = 7.086618!
        Me.Txt対前年比9.MultiLine = False
        Me.Txt対前年比9.Name = "Txt対前年比9"
        Me.Txt対前年比9.OutputFormat = resources.GetString("Txt対前年比9.OutputFormat")
        Me.Txt対前年比9.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比9.ShrinkToFit = True
        Me.Txt対前年比9.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比9.SummaryGroup = ""
        Me.Txt対前年比9.Text = "100.0%"
        Me.Txt対前年比9.Top = 0.4015748!
        Me.Txt対前年比9.Width = 0.6614173!
        '
        'Txt対前年比8
        '
        Me.Txt対前年比8.DataField = ""
        Me.Txt対前年比8.DistinctField = ""
        Me.Txt対前年比8.Height = 0.1338583!
        Me.Txt対前年比8.Left = 6.425197!
        Me.Txt対前年比8.MultiLine = False
        Me.Txt対前年比8.Name = "Txt対前年比8"
        Me.Txt対前年比8.OutputFormat = resources.GetString("Txt対前年比8.OutputFormat")
        Me.Txt対前年比8.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比8.ShrinkToFit = True
        Me.Txt対前年比8.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比8.SummaryGroup = ""
        Me.Txt対前年比8.Text = "100.0%"
        Me.Txt対前年比8.Top = 0.4015748!
        Me.Txt対前年比8.Width = 0.6614173!
        '
        'Txt対前年比7
        '
        Me.Txt対前年比7.DataField = ""
        Me.Txt対前年比7.DistinctField = ""
        Me.Txt対前年比7.Height = 0.1338583!
        Me.Txt対前年比7.Left = 5.763781!
        Me.Txt対前年比7.MultiLine = False
        Me.Txt対前年比7.Name = "Txt対前年比7"
        Me.Txt対前年比7.OutputFormat = resources.GetString("Txt対前年比7.OutputFormat")
        Me.Txt対前年比7.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比7.ShrinkToFit = True
        Me.Txt対前年比7.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比7.SummaryGroup = ""
        Me.Txt対前年比7.Text = "100.0%"
        Me.Txt対前年比7.Top = 0.4015748!
        Me.Txt対前年比7.Width = 0.6614173!
        '
        'Txt対前年比6
        '
        Me.Txt対前年比6.DataField = ""
        Me.Txt対前年比6.DistinctField = ""
        Me.Txt対前年比6.Height = 0.1338583!
        Me.Txt対前年比6.Left = 5.102363!
        Me.Txt対前年比6.MultiLine = False
        Me.Txt対前年比6.Name = "Txt対前年比6"
        Me.Txt対前年比6.OutputFormat = resources.GetString("Txt対前年比6.OutputFormat")
        Me.Txt対前年比6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比6.ShrinkToFit = True
        Me.Txt対前年比6.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比6.SummaryGroup = ""
        Me.Txt対前年比6.Text = "100.0%"
        Me.Txt対前年比6.Top = 0.4015748!
        Me.Txt対前年比6.Width = 0.6614173!
        '
        'Txt対前年比5
        '
        Me.Txt対前年比5.DataField = ""
        Me.Txt対前年比5.DistinctField = ""
        Me.Txt対前年比5.Height = 0.1338583!
        Me.Txt対前年比5.Left = 4.440945!
        Me.Txt対前年比5.MultiLine = False
        Me.Txt対前年比5.Name = "Txt対前年比5"
        Me.Txt対前年比5.OutputFormat = resources.GetString("Txt対前年比5.OutputFormat")
        Me.Txt対前年比5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比5.ShrinkToFit = True
        Me.Txt対前年比5.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比5.SummaryGroup = ""
        Me.Txt対前年比5.Text = "100.0%"
        Me.Txt対前年比5.Top = 0.4015748!
        Me.Txt対前年比5.Width = 0.6614173!
        '
        'Txt対前年比4
        '
        Me.Txt対前年比4.DataField = ""
        Me.Txt対前年比4.DistinctField = ""
        Me.Txt対前年比4.Height = 0.1338583!
        Me.Txt対前年比4.Left = 3.779528!
        Me.Txt対前年比4.MultiLine = False
        Me.Txt対前年比4.Name = "Txt対前年比4"
        Me.Txt対前年比4.OutputFormat = resources.GetString("Txt対前年比4.OutputFormat")
        Me.Txt対前年比4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比4.ShrinkToFit = True
        Me.Txt対前年比4.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比4.SummaryGroup = ""
        Me.Txt対前年比4.Text = "100.0%"
        Me.Txt対前年比4.Top = 0.4015748!
        Me.Txt対前年比4.Width = 0.6614173!
        '
        'Txt対前年比3
        '
        Me.Txt対前年比3.DataField = ""
        Me.Txt対前年比3.DistinctField = ""
        Me.Txt対前年比3.Height = 0.1338583!
        Me.Txt対前年比3.Left = 3.11811!
        Me.Txt対前年比3.MultiLine = False
        Me.Txt対前年比3.Name = "Txt対前年比3"
        Me.Txt対前年比3.OutputFormat = resources.GetString("Txt対前年比3.OutputFormat")
        Me.Txt対前年比3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比3.ShrinkToFit = True
        Me.Txt対前年比3.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比3.SummaryGroup = ""
        Me.Txt対前年比3.Text = "100.0%"
        Me.Txt対前年比3.Top = 0.4015748!
        Me.Txt対前年比3.Width = 0.6614173!
        '
        'Txt対前年比2
        '
        Me.Txt対前年比2.DataField = ""
        Me.Txt対前年比2.DistinctField = ""
        Me.Txt対前年比2.Height = 0.1338583!
        Me.Txt対前年比2.Left = 2.456693!
        Me.Txt対前年比2.MultiLine = False
        Me.Txt対前年比2.Name = "Txt対前年比2"
        Me.Txt対前年比2.OutputFormat = resources.GetString("Txt対前年比2.OutputFormat")
        Me.Txt対前年比2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比2.ShrinkToFit = True
        Me.Txt対前年比2.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比2.SummaryGroup = ""
        Me.Txt対前年比2.Text = "100.0%"
        Me.Txt対前年比2.Top = 0.4015748!
        Me.Txt対前年比2.Width = 0.6614173!
        '
        'Txt前年平均
        '
        Me.Txt前年平均.DataField = ""
        Me.Txt前年平均.DistinctField = ""
        Me.Txt前年平均.Height = 0.1338583!
        Me.Txt前年平均.Left = 10.48031!
        Me.Txt前年平均.MultiLine = False
        Me.Txt前年平均.Name = "Txt前年平均"
        Me.Txt前年平均.OutputFormat = resources.GetString("Txt前年平均.OutputFormat")
        Me.Txt前年平均.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年平均.ShrinkToFit = True
        Me.Txt前年平均.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年平均.SummaryGroup = ""
        Me.Txt前年平均.Text = "999,999,999"
        Me.Txt前年平均.Top = 0.2677166!
        Me.Txt前年平均.Width = 0.6614173!
        '
        'Txt前年2
        '
        Me.Txt前年2.DataField = ""
        Me.Txt前年2.DistinctField = ""
        Me.Txt前年2.Height = 0.1338583!
        Me.Txt前年2.Left = 2.456693!
        Me.Txt前年2.MultiLine = False
        Me.Txt前年2.Name = "Txt前年2"
        Me.Txt前年2.OutputFormat = resources.GetString("Txt前年2.OutputFormat")
        Me.Txt前年2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年2.ShrinkToFit = True
        Me.Txt前年2.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年2.SummaryGroup = ""
        Me.Txt前年2.Text = "999,999,999"
        Me.Txt前年2.Top = 0.2677166!
        Me.Txt前年2.Width = 0.6614173!
        '
        'Txt前年3
        '
        Me.Txt前年3.DataField = ""
        Me.Txt前年3.DistinctField = ""
        Me.Txt前年3.Height = 0.1338583!
        Me.Txt前年3.Left = 3.11811!
        Me.Txt前年3.MultiLine = False
        Me.Txt前年3.Name = "Txt前年3"
        Me.Txt前年3.OutputFormat = resources.GetString("Txt前年3.OutputFormat")
        Me.Txt前年3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年3.ShrinkToFit = True
        Me.Txt前年3.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年3.SummaryGroup = ""
        Me.Txt前年3.Text = "999,999,999"
        Me.Txt前年3.Top = 0.2677166!
        Me.Txt前年3.Width = 0.6614173!
        '
        'Txt前年4
        '
        Me.Txt前年4.DataField = ""
        Me.Txt前年4.DistinctField = ""
        Me.Txt前年4.Height = 0.1338583!
        Me.Txt前年4.Left = 3.779528!
        Me.Txt前年4.MultiLine = False
        Me.Txt前年4.Name = "Txt前年4"
        Me.Txt前年4.OutputFormat = resources.GetString("Txt前年4.OutputFormat")
        Me.Txt前年4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年4.ShrinkToFit = True
        Me.Txt前年4.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年4.SummaryGroup = ""
        Me.Txt前年4.Text = "999,999,999"
        Me.Txt前年4.Top = 0.2677166!
        Me.Txt前年4.Width = 0.6614173!
        '
        'Txt前年5
        '
        Me.Txt前年5.DataField = ""
        Me.Txt前年5.DistinctField = ""
        Me.Txt前年5.Height = 0.1338583!
        Me.Txt前年5.Left = 4.440945!
        Me.Txt前年5.MultiLine = False
        Me.Txt前年5.Name = "Txt前年5"
        Me.Txt前年5.OutputFormat = resources.GetString("Txt前年5.OutputFormat")
        Me.Txt前年5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年5.ShrinkToFit = True
        Me.Txt前年5.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年5.SummaryGroup = ""
        Me.Txt前年5.Text = "999,999,999"
        Me.Txt前年5.Top = 0.2677166!
        Me.Txt前年5.Width = 0.6614173!
        '
        'Txt前年6
        '
        Me.Txt前年6.DataField = ""
        Me.Txt前年6.DistinctField = ""
        Me.Txt前年6.Height = 0.1338583!
        Me.Txt前年6.Left = 5.102363!
        Me.Txt前年6.MultiLine = False
        Me.Txt前年6.Name = "Txt前年6"
        Me.Txt前年6.OutputFormat = resources.GetString("Txt前年6.OutputFormat")
        Me.Txt前年6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年6.ShrinkToFit = True
        Me.Txt前年6.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年6.SummaryGroup = ""
        Me.Txt前年6.Text = "999,999,999"
        Me.Txt前年6.Top = 0.2677166!
        Me.Txt前年6.Width = 0.6614173!
        '
        'Txt前年7
        '
        Me.Txt前年7.DataField = ""
        Me.Txt前年7.DistinctField = ""
        Me.Txt前年7.Height = 0.1338583!
        Me.Txt前年7.Left = 5.763781!
        Me.Txt前年7.MultiLine = False
        Me.Txt前年7.Name = "Txt前年7"
        Me.Txt前年7.OutputFormat = resources.GetString("Txt前年7.OutputFormat")
        Me.Txt前年7.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年7.ShrinkToFit = True
        Me.Txt前年7.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年7.SummaryGroup = ""
        Me.Txt前年7.Text = "999,999,999"
        Me.Txt前年7.Top = 0.2677166!
        Me.Txt前年7.Width = 0.6614173!
        '
        'Txt前年8
        '
        Me.Txt前年8.DataField = ""
        Me.Txt前年8.DistinctField = ""
        Me.Txt前年8.Height = 0.1338583!
        Me.Txt前年8.Left = 6.425197!
        Me.Txt前年8.MultiLine = False
        Me.Txt前年8.Name = "Txt前年8"
        Me.Txt前年8.OutputFormat = resources.GetString("Txt前年8.OutputFormat")
        Me.Txt前年8.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年8.ShrinkToFit = True
        Me.Txt前年8.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年8.SummaryGroup = ""
        Me.Txt前年8.Text = "999,999,999"
        Me.Txt前年8.Top = 0.2677166!
        Me.Txt前年8.Width = 0.6614173!
        '
        'Txt前年9
        '
        Me.Txt前年9.DataField = ""
        Me.Txt前年9.DistinctField = ""
        Me.Txt前年9.Height = 0.1338583!
        Me.Txt前年9.Left = 7.086618!
        Me.Txt前年9.MultiLine = False
        Me.Txt前年9.Name = "Txt前年9"
        Me.Txt前年9.OutputFormat = resources.GetString("Txt前年9.OutputFormat")
        Me.Txt前年9.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年9.ShrinkToFit = True
        Me.Txt前年9.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年9.SummaryGroup = ""
        Me.Txt前年9.Text = "999,999,999"
        Me.Txt前年9.Top = 0.2677166!
        Me.Txt前年9.Width = 0.6614173!
        '
        'Txt前年10
        '
        Me.Txt前年10.DataField = ""
        Me.Txt前年10.DistinctField = ""
        Me.Txt前年10.Height = 0.1338583!
        Me.Txt前年10.Left = 7.748034!
        Me.Txt前年10.MultiLine = False
        Me.Txt前年10.Name = "Txt前年10"
        Me.Txt前年10.OutputFormat = resources.GetString("Txt前年10.OutputFormat")
        Me.Txt前年10.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年10.ShrinkToFit = True
        Me.Txt前年10.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年10.SummaryGroup = ""
        Me.Txt前年10.Text = "999,999,999"
        Me.Txt前年10.Top = 0.2677166!
        Me.Txt前年10.Width = 0.6614173!
        '
        'Txt前年11
        '
        Me.Txt前年11.DataField = ""
        Me.Txt前年11.DistinctField = ""
        Me.Txt前年11.Height = 0.1338583!
        Me.Txt前年11.Left = 8.409451!
        Me.Txt前年11.MultiLine = False
        Me.Txt前年11.Name = "Txt前年11"
        Me.Txt前年11.OutputFormat = resources.GetString("Txt前年11.OutputFormat")
        Me.Txt前年11.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年11.ShrinkToFit = True
        Me.Txt前年11.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年11.SummaryGroup = ""
        Me.Txt前年11.Text = "999,999,999"
        Me.Txt前年11.Top = 0.2677166!
        Me.Txt前年11.Width = 0.6614173!
        '
        'Txt前年12
        '
        Me.Txt前年12.DataField = ""
        Me.Txt前年12.DistinctField = ""
        Me.Txt前年12.Height = 0.1338583!
        Me.Txt前年12.Left = 9.070868!
        Me.Txt前年12.MultiLine = False
        Me.Txt前年12.Name = "Txt前年12"
        Me.Txt前年12.OutputFormat = resources.GetString("Txt前年12.OutputFormat")
        Me.Txt前年12.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年12.ShrinkToFit = True
        Me.Txt前年12.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年12.SummaryGroup = ""
        Me.Txt前年12.Text = "999,999,999"
        Me.Txt前年12.Top = 0.2677166!
        Me.Txt前年12.Width = 0.6614173!
        '
        'Txt前年合計
        '
        Me.Txt前年合計.DataField = ""
        Me.Txt前年合計.DistinctField = ""
        Me.Txt前年合計.Height = 0.1338583!
        Me.Txt前年合計.Left = 9.732285!
        Me.Txt前年合計.MultiLine = False
        Me.Txt前年合計.Name = "Txt前年合計"
        Me.Txt前年合計.OutputFormat = resources.GetString("Txt前年合計.OutputFormat")
        Me.Txt前年合計.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年合計.ShrinkToFit = True
        Me.Txt前年合計.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年合計.SummaryGroup = ""
        Me.Txt前年合計.Text = "9,999,999,999"
        Me.Txt前年合計.Top = 0.2677166!
        Me.Txt前年合計.Width = 0.748032!
        '
        'Txt前年1
        '
        Me.Txt前年1.DataField = ""
        Me.Txt前年1.DistinctField = ""
        Me.Txt前年1.Height = 0.1338583!
        Me.Txt前年1.Left = 1.795276!
        Me.Txt前年1.MultiLine = False
        Me.Txt前年1.Name = "Txt前年1"
        Me.Txt前年1.OutputFormat = resources.GetString("Txt前年1.OutputFormat")
        Me.Txt前年1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年1.ShrinkToFit = True
        Me.Txt前年1.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年1.SummaryGroup = ""
        Me.Txt前年1.Text = "999,999,999"
        Me.Txt前年1.Top = 0.2677166!
        Me.Txt前年1.Width = 0.6614173!
        '
        'Label10
        '
        Me.Label10.Height = 0.1338583!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 0.03937008!
        Me.Label10.Name = "Label10"
        Me.Label10.Padding = New GrapeCity.ActiveReports.PaddingEx(3, 0, 0, 0)
        Me.Label10.Style = ""
        Me.Label10.Text = "前年"
        Me.Label10.Top = 0.2677166!
        Me.Label10.Width = 1.755906!
        '
        'Txt総合計1
        '
        Me.Txt総合計1.DataField = ""
        Me.Txt総合計1.DistinctField = ""
        Me.Txt総合計1.Height = 0.1338583!
        Me.Txt総合計1.Left = 1.795276!
        Me.Txt総合計1.MultiLine = False
        Me.Txt総合計1.Name = "Txt総合計1"
        Me.Txt総合計1.OutputFormat = resources.GetString("Txt総合計1.OutputFormat")
        Me.Txt総合計1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt総合計1.ShrinkToFit = True
        Me.Txt総合計1.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt総合計1.SummaryGroup = ""
        Me.Txt総合計1.Text = "999,999,999"
        Me.Txt総合計1.Top = 0.1338583!
        Me.Txt総合計1.Width = 0.6614173!
        '
        'Txt総合計平均
        '
        Me.Txt総合計平均.DataField = ""
        Me.Txt総合計平均.DistinctField = ""
        Me.Txt総合計平均.Height = 0.1338583!
        Me.Txt総合計平均.Left = 10.48031!
        Me.Txt総合計平均.MultiLine = False
        Me.Txt総合計平均.Name = "Txt総合計平均"
        Me.Txt総合計平均.OutputFormat = resources.GetString("Txt総合計平均.OutputFormat")
        Me.Txt総合計平均.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt総合計平均.ShrinkToFit = True
        Me.Txt総合計平均.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt総合計平均.SummaryGroup = ""
        Me.Txt総合計平均.Text = "999,999,999"
        Me.Txt総合計平均.Top = 0.1338583!
        Me.Txt総合計平均.Width = 0.6614173!
        '
        'Txt総合計合計
        '
        Me.Txt総合計合計.DataField = ""
        Me.Txt総合計合計.DistinctField = ""
        Me.Txt総合計合計.Height = 0.1338583!
        Me.Txt総合計合計.Left = 9.732285!
        Me.Txt総合計合計.MultiLine = False
        Me.Txt総合計合計.Name = "Txt総合計合計"
        Me.Txt総合計合計.OutputFormat = resources.GetString("Txt総合計合計.OutputFormat")
        Me.Txt総合計合計.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt総合計合計.ShrinkToFit = True
        Me.Txt総合計合計.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt総合計合計.SummaryGroup = ""
        Me.Txt総合計合計.Text = "9,999,999,999"
        Me.Txt総合計合計.Top = 0.1338583!
        Me.Txt総合計合計.Width = 0.748032!
        '
        'Txt総合計12
        '
        Me.Txt総合計12.DataField = ""
        Me.Txt総合計12.DistinctField = ""
        Me.Txt総合計12.Height = 0.1338583!
        Me.Txt総合計12.Left = 9.070868!
        Me.Txt総合計12.MultiLine = False
        Me.Txt総合計12.Name = "Txt総合計12"
        Me.Txt総合計12.OutputFormat = resources.GetString("Txt総合計12.OutputFormat")
        Me.Txt総合計12.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt総合計12.ShrinkToFit = True
        Me.Txt総合計12.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt総合計12.SummaryGroup = ""
        Me.Txt総合計12.Text = "999,999,999"
        Me.Txt総合計12.Top = 0.1338583!
        Me.Txt総合計12.Width = 0.6614173!
        '
        'Txt総合計11
        '
        Me.Txt総合計11.DataField = ""
        Me.Txt総合計11.DistinctField = ""
        Me.Txt総合計11.Height = 0.1338583!
        Me.Txt総合計11.Left = 8.409451!
        Me.Txt総合計11.MultiLine = False
        Me.Txt総合計11.Name = "Txt総合計11"
        Me.Txt総合計11.OutputFormat = resources.GetString("Txt総合計11.OutputFormat")
        Me.Txt総合計11.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt総合計11.ShrinkToFit = True
        Me.Txt総合計11.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt総合計11.SummaryGroup = ""
        Me.Txt総合計11.Text = "999,999,999"
        Me.Txt総合計11.Top = 0.1338583!
        Me.Txt総合計11.Width = 0.6614173!
        '
        'Txt総合計10
        '
        Me.Txt総合計10.DataField = ""
        Me.Txt総合計10.DistinctField = ""
        Me.Txt総合計10.Height = 0.1338583!
        Me.Txt総合計10.Left = 7.748034!
        Me.Txt総合計10.MultiLine = False
        Me.Txt総合計10.Name = "Txt総合計10"
        Me.Txt総合計10.OutputFormat = resources.GetString("Txt総合計10.OutputFormat")
        Me.Txt総合計10.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt総合計10.ShrinkToFit = True
        Me.Txt総合計10.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt総合計10.SummaryGroup = ""
        Me.Txt総合計10.Text = "999,999,999"
        Me.Txt総合計10.Top = 0.1338583!
        Me.Txt総合計10.Width = 0.6614173!
        '
        'Txt総合計9
        '
        Me.Txt総合計9.DataField = ""
        Me.Txt総合計9.DistinctField = ""
        Me.Txt総合計9.Height = 0.1338583!
        Me.Txt総合計9.Left = 7.086618!
        Me.Txt総合計9.MultiLine = False
        Me.Txt総合計9.Name = "Txt総合計9"
        Me.Txt総合計9.OutputFormat = resources.GetString("Txt総合計9.OutputFormat")
        Me.Txt総合計9.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt総合計9.ShrinkToFit = True
        Me.Txt総合計9.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt総合計9.SummaryGroup = ""
        Me.Txt総合計9.Text = "999,999,999"
        Me.Txt総合計9.Top = 0.1338583!
        Me.Txt総合計9.Width = 0.6614173!
        '
        'Txt総合計8
        '
        Me.Txt総合計8.DataField = ""
        Me.Txt総合計8.DistinctField = ""
        Me.Txt総合計8.Height = 0.1338583!
        Me.Txt総合計8.Left = 6.425197!
        Me.Txt総合計8.MultiLine = False
        Me.Txt総合計8.Name = "Txt総合計8"
        Me.Txt総合計8.OutputFormat = resources.GetString("Txt総合計8.OutputFormat")
        Me.Txt総合計8.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt総合計8.ShrinkToFit = True
        Me.Txt総合計8.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt総合計8.SummaryGroup = ""
        Me.Txt総合計8.Text = "999,999,999"
        Me.Txt総合計8.Top = 0.1338583!
        Me.Txt総合計8.Width = 0.6614173!
        '
        'Txt総合計7
        '
        Me.Txt総合計7.DataField = ""
        Me.Txt総合計7.DistinctField = ""
        Me.Txt総合計7.Height = 0.1338583!
        Me.Txt総合計7.Left = 5.763781!
        Me.Txt総合計7.MultiLine = False
        Me.Txt総合計7.Name = "Txt総合計7"
        Me.Txt総合計7.OutputFormat = resources.GetString("Txt総合計7.OutputFormat")
        Me.Txt総合計7.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt総合計7.ShrinkToFit = True
        Me.Txt総合計7.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt総合計7.SummaryGroup = ""
        Me.Txt総合計7.Text = "999,999,999"
        Me.Txt総合計7.Top = 0.1338583!
        Me.Txt総合計7.Width = 0.6614173!
        '
        'Txt総合計6
        '
        Me.Txt総合計6.DataField = ""
        Me.Txt総合計6.DistinctField = ""
        Me.Txt総合計6.Height = 0.1338583!
        Me.Txt総合計6.Left = 5.102363!
        Me.Txt総合計6.MultiLine = False
        Me.Txt総合計6.Name = "Txt総合計6"
        Me.Txt総合計6.OutputFormat = resources.GetString("Txt総合計6.OutputFormat")
        Me.Txt総合計6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt総合計6.ShrinkToFit = True
        Me.Txt総合計6.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt総合計6.SummaryGroup = ""
        Me.Txt総合計6.Text = "999,999,999"
        Me.Txt総合計6.Top = 0.1338583!
        Me.Txt総合計6.Width = 0.6614173!
        '
        'Txt総合計5
        '
        Me.Txt総合計5.DataField = ""
        Me.Txt総合計5.DistinctField = ""
        Me.Txt総合計5.Height = 0.1338583!
        Me.Txt総合計5.Left = 4.440945!
        Me.Txt総合計5.MultiLine = False
        Me.Txt総合計5.Name = "Txt総合計5"
        Me.Txt総合計5.OutputFormat = resources.GetString("Txt総合計5.OutputFormat")
        Me.Txt総合計5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt総合計5.ShrinkToFit = True
        Me.Txt総合計5.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt総合計5.SummaryGroup = ""
        Me.Txt総合計5.Text = "999,999,999"
        Me.Txt総合計5.Top = 0.1338583!
        Me.Txt総合計5.Width = 0.6614173!
        '
        'Txt総合計4
        '
        Me.Txt総合計4.DataField = ""
        Me.Txt総合計4.DistinctField = ""
        Me.Txt総合計4.Height = 0.1338583!
        Me.Txt総合計4.Left = 3.779528!
        Me.Txt総合計4.MultiLine = False
        Me.Txt総合計4.Name = "Txt総合計4"
        Me.Txt総合計4.OutputFormat = resources.GetString("Txt総合計4.OutputFormat")
        Me.Txt総合計4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt総合計4.ShrinkToFit = True
        Me.Txt総合計4.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt総合計4.SummaryGroup = ""
        Me.Txt総合計4.Text = "999,999,999"
        Me.Txt総合計4.Top = 0.1338583!
        Me.Txt総合計4.Width = 0.6614173!
        '
        'Txt総合計3
        '
        Me.Txt総合計3.DataField = ""
        Me.Txt総合計3.DistinctField = ""
        Me.Txt総合計3.Height = 0.1338583!
        Me.Txt総合計3.Left = 3.11811!
        Me.Txt総合計3.MultiLine = False
        Me.Txt総合計3.Name = "Txt総合計3"
        Me.Txt総合計3.OutputFormat = resources.GetString("Txt総合計3.OutputFormat")
        Me.Txt総合計3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt総合計3.ShrinkToFit = True
        Me.Txt総合計3.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt総合計3.SummaryGroup = ""
        Me.Txt総合計3.Text = "999,999,999"
        Me.Txt総合計3.Top = 0.1338583!
        Me.Txt総合計3.Width = 0.6614173!
        '
        'Txt総合計2
        '
        Me.Txt総合計2.DataField = ""
        Me.Txt総合計2.DistinctField = ""
        Me.Txt総合計2.Height = 0.1338583!
        Me.Txt総合計2.Left = 2.456693!
        Me.Txt総合計2.MultiLine = False
        Me.Txt総合計2.Name = "Txt総合計2"
        Me.Txt総合計2.OutputFormat = resources.GetString("Txt総合計2.OutputFormat")
        Me.Txt総合計2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt総合計2.ShrinkToFit = True
        Me.Txt総合計2.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt総合計2.SummaryGroup = ""
        Me.Txt総合計2.Text = "999,999,999"
        Me.Txt総合計2.Top = 0.1338583!
        Me.Txt総合計2.Width = 0.6614173!
        '
        'Label9
        '
        Me.Label9.Height = 0.1338583!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.03937008!
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New GrapeCity.ActiveReports.PaddingEx(3, 0, 0, 0)
        Me.Label9.Style = ""
        Me.Label9.Text = "総合計"
        Me.Label9.Top = 0.1338583!
        Me.Label9.Width = 1.755906!
        '
        'Txt付帯サービス1
        '
        Me.Txt付帯サービス1.DataField = ""
        Me.Txt付帯サービス1.DistinctField = ""
        Me.Txt付帯サービス1.Height = 0.1338583!
        Me.Txt付帯サービス1.Left = 1.795276!
        Me.Txt付帯サービス1.MultiLine = False
        Me.Txt付帯サービス1.Name = "Txt付帯サービス1"
        Me.Txt付帯サービス1.OutputFormat = resources.GetString("Txt付帯サービス1.OutputFormat")
        Me.Txt付帯サービス1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス1.ShrinkToFit = True
        Me.Txt付帯サービス1.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス1.SummaryGroup = ""
        Me.Txt付帯サービス1.Text = "999,999,999"

    End Sub

End Class
