Partial Public Class rpt事業収入推移表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt事業収入推移表_特定))
        Me.Txt総合計1.Top = 0.1338583!
        Me.Txt総合計1.Width = 0.6614173!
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
        Me.Txt付帯サービス1.Top = 0!
        Me.Txt付帯サービス1.Width = 0.6614173!
        '
        'Txt付帯サービス2
        '
        Me.Txt付帯サービス2.DataField = ""
        Me.Txt付帯サービス2.DistinctField = ""
        Me.Txt付帯サービス2.Height = 0.1338583!
        Me.Txt付帯サービス2.Left = 2.456693!
        Me.Txt付帯サービス2.MultiLine = False
        Me.Txt付帯サービス2.Name = "Txt付帯サービス2"
        Me.Txt付帯サービス2.OutputFormat = resources.GetString("Txt付帯サービス2.OutputFormat")
        Me.Txt付帯サービス2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス2.ShrinkToFit = True
        Me.Txt付帯サービス2.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス2.SummaryGroup = ""
        Me.Txt付帯サービス2.Text = "999,999,999"
        Me.Txt付帯サービス2.Top = 0!
        Me.Txt付帯サービス2.Width = 0.6614173!
        '
        'Txt付帯サービス3
        '
        Me.Txt付帯サービス3.DataField = ""
        Me.Txt付帯サービス3.DistinctField = ""
        Me.Txt付帯サービス3.Height = 0.1338583!
        Me.Txt付帯サービス3.Left = 3.11811!
        Me.Txt付帯サービス3.MultiLine = False
        Me.Txt付帯サービス3.Name = "Txt付帯サービス3"
        Me.Txt付帯サービス3.OutputFormat = resources.GetString("Txt付帯サービス3.OutputFormat")
        Me.Txt付帯サービス3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス3.ShrinkToFit = True
        Me.Txt付帯サービス3.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス3.SummaryGroup = ""
        Me.Txt付帯サービス3.Text = "999,999,999"
        Me.Txt付帯サービス3.Top = 0!
        Me.Txt付帯サービス3.Width = 0.6614173!
        '
        'Txt付帯サービス4
        '
        Me.Txt付帯サービス4.DataField = ""
        Me.Txt付帯サービス4.DistinctField = ""
        Me.Txt付帯サービス4.Height = 0.1338583!
        Me.Txt付帯サービス4.Left = 3.779528!
        Me.Txt付帯サービス4.MultiLine = False
        Me.Txt付帯サービス4.Name = "Txt付帯サービス4"
        Me.Txt付帯サービス4.OutputFormat = resources.GetString("Txt付帯サービス4.OutputFormat")
        Me.Txt付帯サービス4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス4.ShrinkToFit = True
        Me.Txt付帯サービス4.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス4.SummaryGroup = ""
        Me.Txt付帯サービス4.Text = "999,999,999"
        Me.Txt付帯サービス4.Top = 0!
        Me.Txt付帯サービス4.Width = 0.6614173!
        '
        'Txt付帯サービス5
        '
        Me.Txt付帯サービス5.DataField = ""
        Me.Txt付帯サービス5.DistinctField = ""
        Me.Txt付帯サービス5.Height = 0.1338583!
        Me.Txt付帯サービス5.Left = 4.440945!
        Me.Txt付帯サービス5.MultiLine = False
        Me.Txt付帯サービス5.Name = "Txt付帯サービス5"
        Me.Txt付帯サービス5.OutputFormat = resources.GetString("Txt付帯サービス5.OutputFormat")
        Me.Txt付帯サービス5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス5.ShrinkToFit = True
        Me.Txt付帯サービス5.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス5.SummaryGroup = ""
        Me.Txt付帯サービス5.Text = "999,999,999"
        Me.Txt付帯サービス5.Top = 0!
        Me.Txt付帯サービス5.Width = 0.6614173!
        '
        'Txt付帯サービス6
        '
        Me.Txt付帯サービス6.DataField = ""
        Me.Txt付帯サービス6.DistinctField = ""
        Me.Txt付帯サービス6.Height = 0.1338583!
        Me.Txt付帯サービス6.Left = 5.102363!
        Me.Txt付帯サービス6.MultiLine = False
        Me.Txt付帯サービス6.Name = "Txt付帯サービス6"
        Me.Txt付帯サービス6.OutputFormat = resources.GetString("Txt付帯サービス6.OutputFormat")
        Me.Txt付帯サービス6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス6.ShrinkToFit = True
        Me.Txt付帯サービス6.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス6.SummaryGroup = ""
        Me.Txt付帯サービス6.Text = "999,999,999"
        Me.Txt付帯サービス6.Top = 0!
        Me.Txt付帯サービス6.Width = 0.6614173!
        '
        'Txt付帯サービス7
        '
        Me.Txt付帯サービス7.DataField = ""
        Me.Txt付帯サービス7.DistinctField = ""
        Me.Txt付帯サービス7.Height = 0.1338583!
        Me.Txt付帯サービス7.Left = 5.763781!
        Me.Txt付帯サービス7.MultiLine = False
        Me.Txt付帯サービス7.Name = "Txt付帯サービス7"
        Me.Txt付帯サービス7.OutputFormat = resources.GetString("Txt付帯サービス7.OutputFormat")
        Me.Txt付帯サービス7.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス7.ShrinkToFit = True
        Me.Txt付帯サービス7.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス7.SummaryGroup = ""
        Me.Txt付帯サービス7.Text = "999,999,999"
        Me.Txt付帯サービス7.Top = 0!
        Me.Txt付帯サービス7.Width = 0.6614173!
        '
        'Txt付帯サービス8
        '
        Me.Txt付帯サービス8.DataField = ""
        Me.Txt付帯サービス8.DistinctField = ""
        Me.Txt付帯サービス8.Height = 0.1338583!
        Me.Txt付帯サービス8.Left = 6.425197!
        Me.Txt付帯サービス8.MultiLine = False
        Me.Txt付帯サービス8.Name = "Txt付帯サービス8"
        Me.Txt付帯サービス8.OutputFormat = resources.GetString("Txt付帯サービス8.OutputFormat")
        Me.Txt付帯サービス8.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス8.ShrinkToFit = True
        Me.Txt付帯サービス8.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス8.SummaryGroup = ""
        Me.Txt付帯サービス8.Text = "999,999,999"
        Me.Txt付帯サービス8.Top = 0!
        Me.Txt付帯サービス8.Width = 0.6614173!
        '
        'Txt付帯サービス9
        '
        Me.Txt付帯サービス9.DataField = ""
        Me.Txt付帯サービス9.DistinctField = ""
        Me.Txt付帯サービス9.Height = 0.1338583!
        Me.Txt付帯サービス9.Left = 7.086618!
        Me.Txt付帯サービス9.MultiLine = False
        Me.Txt付帯サービス9.Name = "Txt付帯サービス9"
        Me.Txt付帯サービス9.OutputFormat = resources.GetString("Txt付帯サービス9.OutputFormat")
        Me.Txt付帯サービス9.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス9.ShrinkToFit = True
        Me.Txt付帯サービス9.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス9.SummaryGroup = ""
        Me.Txt付帯サービス9.Text = "999,999,999"
        Me.Txt付帯サービス9.Top = 0!
        Me.Txt付帯サービス9.Width = 0.6614173!
        '
        'Txt付帯サービス10
        '
        Me.Txt付帯サービス10.DataField = ""
        Me.Txt付帯サービス10.DistinctField = ""
        Me.Txt付帯サービス10.Height = 0.1338583!
        Me.Txt付帯サービス10.Left = 7.748034!
        Me.Txt付帯サービス10.MultiLine = False
        Me.Txt付帯サービス10.Name = "Txt付帯サービス10"
        Me.Txt付帯サービス10.OutputFormat = resources.GetString("Txt付帯サービス10.OutputFormat")
        Me.Txt付帯サービス10.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス10.ShrinkToFit = True
        Me.Txt付帯サービス10.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス10.SummaryGroup = ""
        Me.Txt付帯サービス10.Text = "999,999,999"
        Me.Txt付帯サービス10.Top = 0!
        Me.Txt付帯サービス10.Width = 0.6614173!
        '
        'Txt付帯サービス11
        '
        Me.Txt付帯サービス11.DataField = ""
        Me.Txt付帯サービス11.DistinctField = ""
        Me.Txt付帯サービス11.Height = 0.1338583!
        Me.Txt付帯サービス11.Left = 8.409451!
        Me.Txt付帯サービス11.MultiLine = False
        Me.Txt付帯サービス11.Name = "Txt付帯サービス11"
        Me.Txt付帯サービス11.OutputFormat = resources.GetString("Txt付帯サービス11.OutputFormat")
        Me.Txt付帯サービス11.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス11.ShrinkToFit = True
        Me.Txt付帯サービス11.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス11.SummaryGroup = ""
        Me.Txt付帯サービス11.Text = "999,999,999"
        Me.Txt付帯サービス11.Top = 0!
        Me.Txt付帯サービス11.Width = 0.6614173!
        '
        'Txt付帯サービス12
        '
        Me.Txt付帯サービス12.DataField = ""
        Me.Txt付帯サービス12.DistinctField = ""
        Me.Txt付帯サービス12.Height = 0.1338583!
        Me.Txt付帯サービス12.Left = 9.070868!
        Me.Txt付帯サービス12.MultiLine = False
        Me.Txt付帯サービス12.Name = "Txt付帯サービス12"
        Me.Txt付帯サービス12.OutputFormat = resources.GetString("Txt付帯サービス12.OutputFormat")
        Me.Txt付帯サービス12.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス12.ShrinkToFit = True
        Me.Txt付帯サービス12.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス12.SummaryGroup = ""
        Me.Txt付帯サービス12.Text = "999,999,999"
        Me.Txt付帯サービス12.Top = 0!
        Me.Txt付帯サービス12.Width = 0.6614173!
        '
        'Txt付帯サービス合計
        '
        Me.Txt付帯サービス合計.DataField = ""
        Me.Txt付帯サービス合計.DistinctField = ""
        Me.Txt付帯サービス合計.Height = 0.1338583!
        Me.Txt付帯サービス合計.Left = 9.732285!
        Me.Txt付帯サービス合計.MultiLine = False
        Me.Txt付帯サービス合計.Name = "Txt付帯サービス合計"
        Me.Txt付帯サービス合計.OutputFormat = resources.GetString("Txt付帯サービス合計.OutputFormat")
        Me.Txt付帯サービス合計.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス合計.ShrinkToFit = True
        Me.Txt付帯サービス合計.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス合計.SummaryGroup = ""
        Me.Txt付帯サービス合計.Text = "9,999,999,999"
        Me.Txt付帯サービス合計.Top = 0!
        Me.Txt付帯サービス合計.Width = 0.748032!
        '
        'Txt付帯サービス平均
        '
        Me.Txt付帯サービス平均.DataField = ""
        Me.Txt付帯サービス平均.DistinctField = ""
        Me.Txt付帯サービス平均.Height = 0.1338583!
        Me.Txt付帯サービス平均.Left = 10.48031!
        Me.Txt付帯サービス平均.MultiLine = False
        Me.Txt付帯サービス平均.Name = "Txt付帯サービス平均"
        Me.Txt付帯サービス平均.OutputFormat = resources.GetString("Txt付帯サービス平均.OutputFormat")
        Me.Txt付帯サービス平均.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス平均.ShrinkToFit = True
        Me.Txt付帯サービス平均.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-t" &
    "o-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス平均.SummaryGroup = ""
        Me.Txt付帯サービス平均.Text = "999,999,999"
        Me.Txt付帯サービス平均.Top = 0!
        Me.Txt付帯サービス平均.Width = 0.6614173!
        '
        'Label8
        '
        Me.Label8.Height = 0.1338583!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0.03937008!
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New GrapeCity.ActiveReports.PaddingEx(3, 0, 0, 0)
        Me.Label8.Style = ""
        Me.Label8.Text = "保険外サービス"
        Me.Label8.Top = 0!
        Me.Label8.Width = 1.755906!
        '
        'Line39
        '
        Me.Line39.Height = 0!
        Me.Line39.Left = 0.03937008!
        Me.Line39.LineWeight = 2!
        Me.Line39.Name = "Line39"
        Me.Line39.Top = 0.5354331!
        Me.Line39.Width = 11.10236!
        Me.Line39.X1 = 0.03937008!
        Me.Line39.X2 = 11.14173!
        Me.Line39.Y1 = 0.5354331!
        Me.Line39.Y2 = 0.5354331!
        '
        'Line40
        '
        Me.Line40.Height = 0.5354331!
        Me.Line40.Left = 0.03937006!
        Me.Line40.LineWeight = 2!
        Me.Line40.Name = "Line40"
        Me.Line40.Top = 0!
        Me.Line40.Width = 0!
        Me.Line40.X1 = 0.03937006!
        Me.Line40.X2 = 0.03937006!
        Me.Line40.Y1 = 0!
        Me.Line40.Y2 = 0.5354331!
        '
        'Line41
        '
        Me.Line41.Height = 0!
        Me.Line41.Left = 0.03937008!
        Me.Line41.LineWeight = 2!
        Me.Line41.Name = "Line41"
        Me.Line41.Top = 0.1338583!
        Me.Line41.Width = 11.10236!
        Me.Line41.X1 = 0.03937008!
        Me.Line41.X2 = 11.14173!
        Me.Line41.Y1 = 0.1338583!
        Me.Line41.Y2 = 0.1338583!
        '
        'Line42
        '
        Me.Line42.Height = 0!
        Me.Line42.Left = 0.03937008!
        Me.Line42.LineWeight = 1!
        Me.Line42.Name = "Line42"
        Me.Line42.Top = 0.2677166!
        Me.Line42.Width = 11.10236!
        Me.Line42.X1 = 0.03937008!
        Me.Line42.X2 = 11.14173!
        Me.Line42.Y1 = 0.2677166!
        Me.Line42.Y2 = 0.2677166!
        '
        'Line43
        '
        Me.Line43.Height = 0!
        Me.Line43.Left = 0.03937008!
        Me.Line43.LineWeight = 1!
        Me.Line43.Name = "Line43"
        Me.Line43.Top = 0.4015748!
        Me.Line43.Width = 11.10236!
        Me.Line43.X1 = 0.03937008!
        Me.Line43.X2 = 11.14173!
        Me.Line43.Y1 = 0.4015748!
        Me.Line43.Y2 = 0.4015748!
        '
        'Line45
        '
        Me.Line45.Height = 0.5354332!
        Me.Line45.Left = 1.795276!
        Me.Line45.LineWeight = 2!
        Me.Line45.Name = "Line45"
        Me.Line45.Top = 0!
        Me.Line45.Width = 0!
        Me.Line45.X1 = 1.795276!
        Me.Line45.X2 = 1.795276!
        Me.Line45.Y1 = 0!
        Me.Line45.Y2 = 0.5354332!
        '
        'Line46
        '
        Me.Line46.Height = 0.5354332!
        Me.Line46.Left = 2.456693!
        Me.Line46.LineWeight = 1!
        Me.Line46.Name = "Line46"
        Me.Line46.Top = 0!
        Me.Line46.Width = 0!
        Me.Line46.X1 = 2.456693!
        Me.Line46.X2 = 2.456693!
        Me.Line46.Y1 = 0!
        Me.Line46.Y2 = 0.5354332!
        '
        'Line47
        '
        Me.Line47.Height = 0.5354332!
        Me.Line47.Left = 3.11811!
        Me.Line47.LineWeight = 1!
        Me.Line47.Name = "Line47"
        Me.Line47.Top = 0!
        Me.Line47.Width = 0!
        Me.Line47.X1 = 3.11811!
        Me.Line47.X2 = 3.11811!
        Me.Line47.Y1 = 0!
        Me.Line47.Y2 = 0.5354332!
        '
        'Line48
        '
        Me.Line48.Height = 0.5354332!
        Me.Line48.Left = 3.779528!
        Me.Line48.LineWeight = 1!
        Me.Line48.Name = "Line48"
        Me.Line48.Top = 0!
        Me.Line48.Width = 0!
        Me.Line48.X1 = 3.779528!
        Me.Line48.X2 = 3.779528!
        Me.Line48.Y1 = 0!
        Me.Line48.Y2 = 0.5354332!
        '
        'Line49
        '
        Me.Line49.Height = 0.5354332!
        Me.Line49.Left = 4.440945!
        Me.Line49.LineWeight = 1!
        Me.Line49.Name = "Line49"
        Me.Line49.Top = 0!
        Me.Line49.Width = 0!
        Me.Line49.X1 = 4.440945!
        Me.Line49.X2 = 4.440945!
        Me.Line49.Y1 = 0!
        Me.Line49.Y2 = 0.5354332!
        '
        'Line50
        '
        Me.Line50.Height = 0.5354332!
        Me.Line50.Left = 5.102363!
        Me.Line50.LineWeight = 1!
        Me.Line50.Name = "Line50"
        Me.Line50.Top = 0!
        Me.Line50.Width = 0!
        Me.Line50.X1 = 5.102363!
        Me.Line50.X2 = 5.102363!
        Me.Line50.Y1 = 0!
        Me.Line50.Y2 = 0.5354332!
        '
        'Line51
        '
        Me.Line51.Height = 0.5354332!
        Me.Line51.Left = 5.76378!
        Me.Line51.LineWeight = 1!
        Me.Line51.Name = "Line51"
        Me.Line51.Top = 0!
        Me.Line51.Width = 0!
        Me.Line51.X1 = 5.76378!
        Me.Line51.X2 = 5.76378!
        Me.Line51.Y1 = 0!
        Me.Line51.Y2 = 0.5354332!
        '
        'Line52
        '
        Me.Line52.Height = 0.5354332!
        Me.Line52.Left = 6.425197!
        Me.Line52.LineWeight = 1!
        Me.Line52.Name = "Line52"
        Me.Line52.Top = 0!
        Me.Line52.Width = 0!
        Me.Line52.X1 = 6.425197!
        Me.Line52.X2 = 6.425197!
        Me.Line52.Y1 = 0!
        Me.Line52.Y2 = 0.5354332!
        '
        'Line53
        '
        Me.Line53.Height = 0.5354332!
        Me.Line53.Left = 7.086615!
        Me.Line53.LineWeight = 1!
        Me.Line53.Name = "Line53"
        Me.Line53.Top = 0!
        Me.Line53.Width = 0!
        Me.Line53.X1 = 7.086615!
        Me.Line53.X2 = 7.086615!
        Me.Line53.Y1 = 0!
        Me.Line53.Y2 = 0.5354332!
        '
        'Line54
        '
        Me.Line54.Height = 0.5354332!
        Me.Line54.Left = 7.748032!
        Me.Line54.LineWeight = 1!
        Me.Line54.Name = "Line54"
        Me.Line54.Top = 0!
        Me.Line54.Width = 0!
        Me.Line54.X1 = 7.748032!
        Me.Line54.X2 = 7.748032!
        Me.Line54.Y1 = 0!
        Me.Line54.Y2 = 0.5354332!
        '
        'Line55
        '
        Me.Line55.Height = 0.5354332!
        Me.Line55.Left = 8.40945!
        Me.Line55.LineWeight = 1!
        Me.Line55.Name = "Line55"
        Me.Line55.Top = 0!
        Me.Line55.Width = 0!
        Me.Line55.X1 = 8.40945!
        Me.Line55.X2 = 8.40945!
        Me.Line55.Y1 = 0!
        Me.Line55.Y2 = 0.5354332!
        '
        'Line56
        '
        Me.Line56.Height = 0.5354332!
        Me.Line56.Left = 9.070867!
        Me.Line56.LineWeight = 1!
        Me.Line56.Name = "Line56"
        Me.Line56.Top = 0!
        Me.Line56.Width = 0!
        Me.Line56.X1 = 9.070867!
        Me.Line56.X2 = 9.070867!
        Me.Line56.Y1 = 0!
        Me.Line56.Y2 = 0.5354332!
        '
        'Line57
        '
        Me.Line57.Height = 0.5354332!
        Me.Line57.Left = 9.732285!
        Me.Line57.LineWeight = 1!
        Me.Line57.Name = "Line57"
        Me.Line57.Top = 0!
        Me.Line57.Width = 0!
        Me.Line57.X1 = 9.732285!
        Me.Line57.X2 = 9.732285!
        Me.Line57.Y1 = 0!
        Me.Line57.Y2 = 0.5354332!
        '
        'Line58
        '
        Me.Line58.Height = 0.5354332!
        Me.Line58.Left = 10.48032!
        Me.Line58.LineWeight = 1!
        Me.Line58.Name = "Line58"
        Me.Line58.Top = 0!
        Me.Line58.Width = 0!
        Me.Line58.X1 = 10.48032!
        Me.Line58.X2 = 10.48032!
        Me.Line58.Y1 = 0!
        Me.Line58.Y2 = 0.5354332!
        '
        'Line59
        '
        Me.Line59.Height = 0.5354332!
        Me.Line59.Left = 11.14173!
        Me.Line59.LineWeight = 2!
        Me.Line59.Name = "Line59"
        Me.Line59.Top = 0!
        Me.Line59.Width = 0!
        Me.Line59.X1 = 11.14173!
        Me.Line59.X2 = 11.14173!
        Me.Line59.Y1 = 0!
        Me.Line59.Y2 = 0.5354332!
        '
        'rpt事業収入推移表_特定
        '
        Me.PageSettings.Margins.Bottom = 0.3149606!
        Me.MasterReport = False
        Me.PageSettings.Margins.Left = 0.2362205!
        Me.PageSettings.Margins.Right = 0.2362205!
        Me.PageSettings.Margins.Top = 0.2755905!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 11.1811!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; font-" &
                    "family: ""MS UI Gothic""; vertical-align: middle; ddo-char-set: 128; font-size: 9p" &
                    "t", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""MS UI Gothic""; ddo-char-set: 128", "He" &
                    "ading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""MS UI Gothic"";" &
                    " ddo-char-set: 128", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ddo-char-set: 128", "Heading3", "Normal"))
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl月12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl月11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl月10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl月9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl月8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl月7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl月6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl月5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl月4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl月3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl月2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl月1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt対象サービス, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrintDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtHiduke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtShukeibi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt介護_合計2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt介護_合計1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt介護_合計合計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt介護_合計12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt介護_合計11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt介護_合計10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt介護_合計9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt介護_合計8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt介護_合計7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt介護_合計6, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
