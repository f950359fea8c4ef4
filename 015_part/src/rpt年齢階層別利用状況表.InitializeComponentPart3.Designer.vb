Imports FCLib
Imports GrapeCity.ActiveReports.Document.Section


Partial Public Class rpt年齢階層別利用状況表
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは ActiveReport デザイナで必要です。
    'ActiveReport デザイナを使用して変更可能です。  
    'コード エディターを使って変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt年齢階層別利用状況表))
        Me.TxtAvgKaigo3_2.DataField = ""
        Me.TxtAvgKaigo3_2.DistinctField = ""
        Me.TxtAvgKaigo3_2.Height = 0.2362205!
        Me.TxtAvgKaigo3_2.Left = 5.094488!
        Me.TxtAvgKaigo3_2.MultiLine = false
        Me.TxtAvgKaigo3_2.Name = "TxtAvgKaigo3_2"
        Me.TxtAvgKaigo3_2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtAvgKaigo3_2.ShrinkToFit = true
        Me.TxtAvgKaigo3_2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtAvgKaigo3_2.SummaryGroup = ""
        Me.TxtAvgKaigo3_2.Text = Nothing
        Me.TxtAvgKaigo3_2.Top = 1.062992!
        Me.TxtAvgKaigo3_2.Width = 1.007874!
        '
        'TxtAvgKaigo4_2
        '
        Me.TxtAvgKaigo4_2.DataField = ""
        Me.TxtAvgKaigo4_2.DistinctField = ""
        Me.TxtAvgKaigo4_2.Height = 0.2362205!
        Me.TxtAvgKaigo4_2.Left = 6.102362!
        Me.TxtAvgKaigo4_2.MultiLine = false
        Me.TxtAvgKaigo4_2.Name = "TxtAvgKaigo4_2"
        Me.TxtAvgKaigo4_2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtAvgKaigo4_2.ShrinkToFit = true
        Me.TxtAvgKaigo4_2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtAvgKaigo4_2.SummaryGroup = ""
        Me.TxtAvgKaigo4_2.Text = Nothing
        Me.TxtAvgKaigo4_2.Top = 1.062992!
        Me.TxtAvgKaigo4_2.Width = 1.007874!
        '
        'TxtAvgKaigo5_2
        '
        Me.TxtAvgKaigo5_2.DataField = ""
        Me.TxtAvgKaigo5_2.DistinctField = ""
        Me.TxtAvgKaigo5_2.Height = 0.2362205!
        Me.TxtAvgKaigo5_2.Left = 7.110236!
        Me.TxtAvgKaigo5_2.MultiLine = false
        Me.TxtAvgKaigo5_2.Name = "TxtAvgKaigo5_2"
        Me.TxtAvgKaigo5_2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtAvgKaigo5_2.ShrinkToFit = true
        Me.TxtAvgKaigo5_2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtAvgKaigo5_2.SummaryGroup = ""
        Me.TxtAvgKaigo5_2.Text = Nothing
        Me.TxtAvgKaigo5_2.Top = 1.062992!
        Me.TxtAvgKaigo5_2.Width = 1.007874!
        '
        'TxtAvgShien1_2
        '
        Me.TxtAvgShien1_2.DataField = ""
        Me.TxtAvgShien1_2.DistinctField = ""
        Me.TxtAvgShien1_2.Height = 0.2362205!
        Me.TxtAvgShien1_2.Left = 8.118111!
        Me.TxtAvgShien1_2.MultiLine = false
        Me.TxtAvgShien1_2.Name = "TxtAvgShien1_2"
        Me.TxtAvgShien1_2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtAvgShien1_2.ShrinkToFit = true
        Me.TxtAvgShien1_2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtAvgShien1_2.SummaryGroup = ""
        Me.TxtAvgShien1_2.Text = Nothing
        Me.TxtAvgShien1_2.Top = 1.062992!
        Me.TxtAvgShien1_2.Width = 1.007874!
        '
        'TxtAvgShien2_2
        '
        Me.TxtAvgShien2_2.DataField = ""
        Me.TxtAvgShien2_2.DistinctField = ""
        Me.TxtAvgShien2_2.Height = 0.2362205!
        Me.TxtAvgShien2_2.Left = 9.125984!
        Me.TxtAvgShien2_2.MultiLine = false
        Me.TxtAvgShien2_2.Name = "TxtAvgShien2_2"
        Me.TxtAvgShien2_2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtAvgShien2_2.ShrinkToFit = true
        Me.TxtAvgShien2_2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtAvgShien2_2.SummaryGroup = ""
        Me.TxtAvgShien2_2.Text = Nothing
        Me.TxtAvgShien2_2.Top = 1.062992!
        Me.TxtAvgShien2_2.Width = 1.007874!
        '
        'TxtAvg_2
        '
        Me.TxtAvg_2.DataField = ""
        Me.TxtAvg_2.DistinctField = ""
        Me.TxtAvg_2.Height = 0.2362205!
        Me.TxtAvg_2.Left = 10.13386!
        Me.TxtAvg_2.MultiLine = false
        Me.TxtAvg_2.Name = "TxtAvg_2"
        Me.TxtAvg_2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtAvg_2.ShrinkToFit = true
        Me.TxtAvg_2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtAvg_2.SummaryGroup = ""
        Me.TxtAvg_2.Text = Nothing
        Me.TxtAvg_2.Top = 1.062992!
        Me.TxtAvg_2.Width = 1.007874!
        '
        'TxtAvgMan_2
        '
        Me.TxtAvgMan_2.DataField = ""
        Me.TxtAvgMan_2.DistinctField = ""
        Me.TxtAvgMan_2.Height = 0.2362205!
        Me.TxtAvgMan_2.Left = 1.062992!
        Me.TxtAvgMan_2.MultiLine = false
        Me.TxtAvgMan_2.Name = "TxtAvgMan_2"
        Me.TxtAvgMan_2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtAvgMan_2.ShrinkToFit = true
        Me.TxtAvgMan_2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtAvgMan_2.SummaryGroup = ""
        Me.TxtAvgMan_2.Text = Nothing
        Me.TxtAvgMan_2.Top = 1.062992!
        Me.TxtAvgMan_2.Width = 1.007874!
        '
        'TxtAvg_1
        '
        Me.TxtAvg_1.DataField = ""
        Me.TxtAvg_1.DistinctField = ""
        Me.TxtAvg_1.Height = 0.2362205!
        Me.TxtAvg_1.Left = 10.13386!
        Me.TxtAvg_1.MultiLine = false
        Me.TxtAvg_1.Name = "TxtAvg_1"
        Me.TxtAvg_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtAvg_1.ShrinkToFit = true
        Me.TxtAvg_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtAvg_1.SummaryGroup = ""
        Me.TxtAvg_1.Text = Nothing
        Me.TxtAvg_1.Top = 0.8267717!
        Me.TxtAvg_1.Width = 1.007874!
        '
        'TxtAvgShien2_1
        '
        Me.TxtAvgShien2_1.DataField = ""
        Me.TxtAvgShien2_1.DistinctField = ""
        Me.TxtAvgShien2_1.Height = 0.2362205!
        Me.TxtAvgShien2_1.Left = 9.125984!
        Me.TxtAvgShien2_1.MultiLine = false
        Me.TxtAvgShien2_1.Name = "TxtAvgShien2_1"
        Me.TxtAvgShien2_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtAvgShien2_1.ShrinkToFit = true
        Me.TxtAvgShien2_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtAvgShien2_1.SummaryGroup = ""
        Me.TxtAvgShien2_1.Text = Nothing
        Me.TxtAvgShien2_1.Top = 0.8267717!
        Me.TxtAvgShien2_1.Width = 1.007874!
        '
        'TxtAvgShien1_1
        '
        Me.TxtAvgShien1_1.DataField = ""
        Me.TxtAvgShien1_1.DistinctField = ""
        Me.TxtAvgShien1_1.Height = 0.2362205!
        Me.TxtAvgShien1_1.Left = 8.118111!
        Me.TxtAvgShien1_1.MultiLine = false
        Me.TxtAvgShien1_1.Name = "TxtAvgShien1_1"
        Me.TxtAvgShien1_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtAvgShien1_1.ShrinkToFit = true
        Me.TxtAvgShien1_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtAvgShien1_1.SummaryGroup = ""
        Me.TxtAvgShien1_1.Text = Nothing
        Me.TxtAvgShien1_1.Top = 0.8267717!
        Me.TxtAvgShien1_1.Width = 1.007874!
        '
        'TxtAvgKaigo5_1
        '
        Me.TxtAvgKaigo5_1.DataField = ""
        Me.TxtAvgKaigo5_1.DistinctField = ""
        Me.TxtAvgKaigo5_1.Height = 0.2362205!
        Me.TxtAvgKaigo5_1.Left = 7.110236!
        Me.TxtAvgKaigo5_1.MultiLine = false
        Me.TxtAvgKaigo5_1.Name = "TxtAvgKaigo5_1"
        Me.TxtAvgKaigo5_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtAvgKaigo5_1.ShrinkToFit = true
        Me.TxtAvgKaigo5_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtAvgKaigo5_1.SummaryGroup = ""
        Me.TxtAvgKaigo5_1.Text = Nothing
        Me.TxtAvgKaigo5_1.Top = 0.8267717!
        Me.TxtAvgKaigo5_1.Width = 1.007874!
        '
        'TxtAvgKaigo4_1
        '
        Me.TxtAvgKaigo4_1.DataField = ""
        Me.TxtAvgKaigo4_1.DistinctField = ""
        Me.TxtAvgKaigo4_1.Height = 0.2362205!
        Me.TxtAvgKaigo4_1.Left = 6.102362!
        Me.TxtAvgKaigo4_1.MultiLine = false
        Me.TxtAvgKaigo4_1.Name = "TxtAvgKaigo4_1"
        Me.TxtAvgKaigo4_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtAvgKaigo4_1.ShrinkToFit = true
        Me.TxtAvgKaigo4_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtAvgKaigo4_1.SummaryGroup = ""
        Me.TxtAvgKaigo4_1.Text = Nothing
        Me.TxtAvgKaigo4_1.Top = 0.8267717!
        Me.TxtAvgKaigo4_1.Width = 1.007874!
        '
        'TxtAvgKaigo3_1
        '
        Me.TxtAvgKaigo3_1.DataField = ""
        Me.TxtAvgKaigo3_1.DistinctField = ""
        Me.TxtAvgKaigo3_1.Height = 0.2362205!
        Me.TxtAvgKaigo3_1.Left = 5.094488!
        Me.TxtAvgKaigo3_1.MultiLine = false
        Me.TxtAvgKaigo3_1.Name = "TxtAvgKaigo3_1"
        Me.TxtAvgKaigo3_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtAvgKaigo3_1.ShrinkToFit = true
        Me.TxtAvgKaigo3_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtAvgKaigo3_1.SummaryGroup = ""
        Me.TxtAvgKaigo3_1.Text = Nothing
        Me.TxtAvgKaigo3_1.Top = 0.8267717!
        Me.TxtAvgKaigo3_1.Width = 1.007874!
        '
        'TxtAvgKaigo2_1
        '
        Me.TxtAvgKaigo2_1.DataField = ""
        Me.TxtAvgKaigo2_1.DistinctField = ""
        Me.TxtAvgKaigo2_1.Height = 0.2362205!
        Me.TxtAvgKaigo2_1.Left = 4.086614!
        Me.TxtAvgKaigo2_1.MultiLine = false
        Me.TxtAvgKaigo2_1.Name = "TxtAvgKaigo2_1"
        Me.TxtAvgKaigo2_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtAvgKaigo2_1.ShrinkToFit = true
        Me.TxtAvgKaigo2_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtAvgKaigo2_1.SummaryGroup = ""
        Me.TxtAvgKaigo2_1.Text = Nothing
        Me.TxtAvgKaigo2_1.Top = 0.8267717!
        Me.TxtAvgKaigo2_1.Width = 1.007874!
        '
        'TxtAvgKaigo1_1
        '
        Me.TxtAvgKaigo1_1.DataField = ""
        Me.TxtAvgKaigo1_1.DistinctField = ""
        Me.TxtAvgKaigo1_1.Height = 0.2362205!
        Me.TxtAvgKaigo1_1.Left = 3.07874!
        Me.TxtAvgKaigo1_1.MultiLine = false
        Me.TxtAvgKaigo1_1.Name = "TxtAvgKaigo1_1"
        Me.TxtAvgKaigo1_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtAvgKaigo1_1.ShrinkToFit = true
        Me.TxtAvgKaigo1_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtAvgKaigo1_1.SummaryGroup = ""
        Me.TxtAvgKaigo1_1.Text = Nothing
        Me.TxtAvgKaigo1_1.Top = 0.8267717!
        Me.TxtAvgKaigo1_1.Width = 1.007874!
        '
        'TxtAvgWoman_1
        '
        Me.TxtAvgWoman_1.DataField = ""
        Me.TxtAvgWoman_1.DistinctField = ""
        Me.TxtAvgWoman_1.Height = 0.2362205!
        Me.TxtAvgWoman_1.Left = 2.070866!
        Me.TxtAvgWoman_1.MultiLine = false
        Me.TxtAvgWoman_1.Name = "TxtAvgWoman_1"
        Me.TxtAvgWoman_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtAvgWoman_1.ShrinkToFit = true
        Me.TxtAvgWoman_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtAvgWoman_1.SummaryGroup = ""
        Me.TxtAvgWoman_1.Text = Nothing
        Me.TxtAvgWoman_1.Top = 0.8267717!
        Me.TxtAvgWoman_1.Width = 1.007874!
        '
        'TxtAvgMan_1
        '
        Me.TxtAvgMan_1.DataField = ""
        Me.TxtAvgMan_1.DistinctField = ""
        Me.TxtAvgMan_1.Height = 0.2362205!
        Me.TxtAvgMan_1.Left = 1.062992!
        Me.TxtAvgMan_1.MultiLine = false
        Me.TxtAvgMan_1.Name = "TxtAvgMan_1"
        Me.TxtAvgMan_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtAvgMan_1.ShrinkToFit = true
        Me.TxtAvgMan_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtAvgMan_1.SummaryGroup = ""
        Me.TxtAvgMan_1.Text = Nothing
        Me.TxtAvgMan_1.Top = 0.8267717!
        Me.TxtAvgMan_1.Width = 1.007874!
        '
        'Label34
        '
        Me.Label34.Height = 0.2362205!
        Me.Label34.HyperLink = Nothing
        Me.Label34.Left = 0.03937006!
        Me.Label34.Name = "Label34"
        Me.Label34.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.Label34.Style = "text-align: center"
        Me.Label34.Text = "前年"
        Me.Label34.Top = 1.062992!
        Me.Label34.Width = 1.023622!
        '
        'Label33
        '
        Me.Label33.Height = 0.2362205!
        Me.Label33.HyperLink = Nothing
        Me.Label33.Left = 0.03937006!
        Me.Label33.Name = "Label33"
        Me.Label33.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.Label33.Style = "text-align: center"
        Me.Label33.Text = "当年"
        Me.Label33.Top = 0.8267717!
        Me.Label33.Width = 1.023622!
        '
        'Label32
        '
        Me.Label32.Height = 0.2362205!
        Me.Label32.HyperLink = Nothing
        Me.Label32.Left = 10.13386!
        Me.Label32.MultiLine = false
        Me.Label32.Name = "Label32"
        Me.Label32.ShrinkToFit = true
        Me.Label32.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to-" &
    "fit: true; ddo-wrap-mode: nowrap"
        Me.Label32.Text = "全体"
        Me.Label32.Top = 0.5905512!
        Me.Label32.Width = 1.007874!
        '
        'Label30
        '
        Me.Label30.Height = 0.2362205!
        Me.Label30.HyperLink = Nothing
        Me.Label30.Left = 9.125984!
        Me.Label30.MultiLine = false
        Me.Label30.Name = "Label30"
        Me.Label30.ShrinkToFit = true
        Me.Label30.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to-" &
    "fit: true; ddo-wrap-mode: nowrap"
        Me.Label30.Text = "要支援２"
        Me.Label30.Top = 0.5905512!
        Me.Label30.Width = 1.007874!
        '
        'Label29
        '
        Me.Label29.Height = 0.2362205!
        Me.Label29.HyperLink = Nothing
        Me.Label29.Left = 8.118111!
        Me.Label29.MultiLine = false
        Me.Label29.Name = "Label29"
        Me.Label29.ShrinkToFit = true
        Me.Label29.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to-" &
    "fit: true; ddo-wrap-mode: nowrap"
        Me.Label29.Text = "要支援１"
        Me.Label29.Top = 0.5905512!
        Me.Label29.Width = 1.007874!
        '
        'Label28
        '
        Me.Label28.Height = 0.2362205!
        Me.Label28.HyperLink = Nothing
        Me.Label28.Left = 7.110236!
        Me.Label28.MultiLine = false
        Me.Label28.Name = "Label28"
        Me.Label28.ShrinkToFit = true
        Me.Label28.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to-" &
    "fit: true; ddo-wrap-mode: nowrap"
        Me.Label28.Text = "要介護５"
        Me.Label28.Top = 0.5905512!
        Me.Label28.Width = 1.007874!
        '
        'Label27
        '
        Me.Label27.Height = 0.2362205!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 6.102362!
        Me.Label27.MultiLine = false
        Me.Label27.Name = "Label27"
        Me.Label27.ShrinkToFit = true
        Me.Label27.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to-" &
    "fit: true; ddo-wrap-mode: nowrap"
        Me.Label27.Text = "要介護４"
        Me.Label27.Top = 0.5905512!
        Me.Label27.Width = 1.007874!
        '
        'Label26
        '
        Me.Label26.Height = 0.2362205!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 5.094488!
        Me.Label26.MultiLine = false
        Me.Label26.Name = "Label26"
        Me.Label26.ShrinkToFit = true
        Me.Label26.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to-" &
    "fit: true; ddo-wrap-mode: nowrap"
        Me.Label26.Text = "要介護３"
        Me.Label26.Top = 0.5905512!
        Me.Label26.Width = 1.007874!
        '
        'Label25
        '
        Me.Label25.Height = 0.2362205!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 4.086614!
        Me.Label25.MultiLine = false
        Me.Label25.Name = "Label25"
        Me.Label25.ShrinkToFit = true
        Me.Label25.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to-" &
    "fit: true; ddo-wrap-mode: nowrap"
        Me.Label25.Text = "要介護２"
        Me.Label25.Top = 0.5905512!
        Me.Label25.Width = 1.007874!
        '
        'Label24
        '
        Me.Label24.Height = 0.2362205!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 3.07874!
        Me.Label24.MultiLine = false
        Me.Label24.Name = "Label24"
        Me.Label24.ShrinkToFit = true
        Me.Label24.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to-" &
    "fit: true; ddo-wrap-mode: nowrap"
        Me.Label24.Text = "要介護１"
        Me.Label24.Top = 0.5905512!
        Me.Label24.Width = 1.007874!
        '
        'Label23
        '
        Me.Label23.Height = 0.2362205!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 2.070866!
        Me.Label23.MultiLine = false
        Me.Label23.Name = "Label23"
        Me.Label23.ShrinkToFit = true
        Me.Label23.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to-" &
    "fit: true; ddo-wrap-mode: nowrap"
        Me.Label23.Text = "女性"
        Me.Label23.Top = 0.5905512!
        Me.Label23.Width = 1.007874!
        '
        'Label21
        '
        Me.Label21.Height = 0.2362205!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 1.062992!
        Me.Label21.MultiLine = false
        Me.Label21.Name = "Label21"
        Me.Label21.ShrinkToFit = true
        Me.Label21.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to-" &
    "fit: true; ddo-wrap-mode: nowrap"
        Me.Label21.Text = "男性"
        Me.Label21.Top = 0.5905512!
        Me.Label21.Width = 1.007874!
        '
        'Label20
        '
        Me.Label20.Height = 0.2362205!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 0.03937006!
        Me.Label20.MultiLine = false
        Me.Label20.Name = "Label20"
        Me.Label20.ShrinkToFit = true
        Me.Label20.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to-" &
    "fit: true; ddo-wrap-mode: nowrap"
        Me.Label20.Text = "平均年齢"
        Me.Label20.Top = 0.5905512!
        Me.Label20.Width = 1.023622!
        '
        'TxtRatioWoman
        '
        Me.TxtRatioWoman.DataField = ""
        Me.TxtRatioWoman.DistinctField = ""
        Me.TxtRatioWoman.Height = 0.2362205!
        Me.TxtRatioWoman.Left = 5.72441!
        Me.TxtRatioWoman.MultiLine = false
        Me.TxtRatioWoman.Name = "TxtRatioWoman"
        Me.TxtRatioWoman.OutputFormat = resources.GetString("TxtRatioWoman.OutputFormat")
        Me.TxtRatioWoman.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioWoman.ShrinkToFit = true
        Me.TxtRatioWoman.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioWoman.SummaryGroup = ""
        Me.TxtRatioWoman.Text = Nothing
        Me.TxtRatioWoman.Top = 0.2362205!
        Me.TxtRatioWoman.Width = 0.6771654!
        '
        'TxtRatioKaigo1
        '
        Me.TxtRatioKaigo1.DataField = ""
        Me.TxtRatioKaigo1.DistinctField = ""
        Me.TxtRatioKaigo1.Height = 0.2362205!
        Me.TxtRatioKaigo1.Left = 6.401575!
        Me.TxtRatioKaigo1.MultiLine = false
        Me.TxtRatioKaigo1.Name = "TxtRatioKaigo1"
        Me.TxtRatioKaigo1.OutputFormat = resources.GetString("TxtRatioKaigo1.OutputFormat")
        Me.TxtRatioKaigo1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioKaigo1.ShrinkToFit = true
        Me.TxtRatioKaigo1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioKaigo1.SummaryGroup = ""
        Me.TxtRatioKaigo1.Text = Nothing
        Me.TxtRatioKaigo1.Top = 0.2362205!
        Me.TxtRatioKaigo1.Width = 0.6771654!
        '
        'TxtRatioKaigo2
        '
        Me.TxtRatioKaigo2.DataField = ""
        Me.TxtRatioKaigo2.DistinctField = ""
        Me.TxtRatioKaigo2.Height = 0.2362205!
        Me.TxtRatioKaigo2.Left = 7.07874!
        Me.TxtRatioKaigo2.MultiLine = false
        Me.TxtRatioKaigo2.Name = "TxtRatioKaigo2"
        Me.TxtRatioKaigo2.OutputFormat = resources.GetString("TxtRatioKaigo2.OutputFormat")
        Me.TxtRatioKaigo2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioKaigo2.ShrinkToFit = true
        Me.TxtRatioKaigo2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioKaigo2.SummaryGroup = ""
        Me.TxtRatioKaigo2.Text = Nothing
        Me.TxtRatioKaigo2.Top = 0.2362205!
        Me.TxtRatioKaigo2.Width = 0.6771654!
        '
        'TxtRatioKaigo3
        '
        Me.TxtRatioKaigo3.DataField = ""
        Me.TxtRatioKaigo3.DistinctField = ""
        Me.TxtRatioKaigo3.Height = 0.2362205!
        Me.TxtRatioKaigo3.Left = 7.755906!
        Me.TxtRatioKaigo3.MultiLine = false
        Me.TxtRatioKaigo3.Name = "TxtRatioKaigo3"
        Me.TxtRatioKaigo3.OutputFormat = resources.GetString("TxtRatioKaigo3.OutputFormat")
        Me.TxtRatioKaigo3.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioKaigo3.ShrinkToFit = true
        Me.TxtRatioKaigo3.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioKaigo3.SummaryGroup = ""
        Me.TxtRatioKaigo3.Text = Nothing
        Me.TxtRatioKaigo3.Top = 0.2362205!
        Me.TxtRatioKaigo3.Width = 0.6771654!
        '
        'TxtRatioKaigo4
        '
        Me.TxtRatioKaigo4.DataField = ""
        Me.TxtRatioKaigo4.DistinctField = ""
        Me.TxtRatioKaigo4.Height = 0.2362205!
        Me.TxtRatioKaigo4.Left = 8.433071!
        Me.TxtRatioKaigo4.MultiLine = false
        Me.TxtRatioKaigo4.Name = "TxtRatioKaigo4"
        Me.TxtRatioKaigo4.OutputFormat = resources.GetString("TxtRatioKaigo4.OutputFormat")
        Me.TxtRatioKaigo4.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioKaigo4.ShrinkToFit = true
        Me.TxtRatioKaigo4.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioKaigo4.SummaryGroup = ""
        Me.TxtRatioKaigo4.Text = Nothing
        Me.TxtRatioKaigo4.Top = 0.2362205!
        Me.TxtRatioKaigo4.Width = 0.6771654!
        '
        'TxtRatioKaigo5
        '
        Me.TxtRatioKaigo5.DataField = ""
        Me.TxtRatioKaigo5.DistinctField = ""
        Me.TxtRatioKaigo5.Height = 0.2362205!
        Me.TxtRatioKaigo5.Left = 9.110236!
        Me.TxtRatioKaigo5.MultiLine = false
        Me.TxtRatioKaigo5.Name = "TxtRatioKaigo5"
        Me.TxtRatioKaigo5.OutputFormat = resources.GetString("TxtRatioKaigo5.OutputFormat")
        Me.TxtRatioKaigo5.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioKaigo5.ShrinkToFit = true
        Me.TxtRatioKaigo5.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioKaigo5.SummaryGroup = ""
        Me.TxtRatioKaigo5.Text = Nothing
        Me.TxtRatioKaigo5.Top = 0.2362205!
        Me.TxtRatioKaigo5.Width = 0.6771654!
        '
        'TxtRatioShien1
        '
        Me.TxtRatioShien1.DataField = ""
        Me.TxtRatioShien1.DistinctField = ""
        Me.TxtRatioShien1.Height = 0.2362205!
        Me.TxtRatioShien1.Left = 9.787402!
        Me.TxtRatioShien1.MultiLine = false
        Me.TxtRatioShien1.Name = "TxtRatioShien1"
        Me.TxtRatioShien1.OutputFormat = resources.GetString("TxtRatioShien1.OutputFormat")
        Me.TxtRatioShien1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioShien1.ShrinkToFit = true
        Me.TxtRatioShien1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioShien1.SummaryGroup = ""
        Me.TxtRatioShien1.Text = Nothing
        Me.TxtRatioShien1.Top = 0.2362205!
        Me.TxtRatioShien1.Width = 0.6771654!
        '
        'TxtRatioShien2
        '
        Me.TxtRatioShien2.DataField = ""
        Me.TxtRatioShien2.DistinctField = ""
        Me.TxtRatioShien2.Height = 0.2362205!
        Me.TxtRatioShien2.Left = 10.46457!
        Me.TxtRatioShien2.MultiLine = false
        Me.TxtRatioShien2.Name = "TxtRatioShien2"
        Me.TxtRatioShien2.OutputFormat = resources.GetString("TxtRatioShien2.OutputFormat")
        Me.TxtRatioShien2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioShien2.ShrinkToFit = true
        Me.TxtRatioShien2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioShien2.SummaryGroup = ""
        Me.TxtRatioShien2.Text = Nothing
        Me.TxtRatioShien2.Top = 0.2362205!
        Me.TxtRatioShien2.Width = 0.6771654!
        '
        'TxtRatioMan
        '
        Me.TxtRatioMan.DataField = ""
        Me.TxtRatioMan.DistinctField = ""
        Me.TxtRatioMan.Height = 0.2362205!
        Me.TxtRatioMan.Left = 5.047244!
        Me.TxtRatioMan.MultiLine = false
        Me.TxtRatioMan.Name = "TxtRatioMan"
        Me.TxtRatioMan.OutputFormat = resources.GetString("TxtRatioMan.OutputFormat")
        Me.TxtRatioMan.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioMan.ShrinkToFit = true
        Me.TxtRatioMan.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioMan.SummaryGroup = ""
        Me.TxtRatioMan.Text = Nothing
        Me.TxtRatioMan.Top = 0.2362205!
        Me.TxtRatioMan.Width = 0.6771654!
        '
        'Label19
        '
        Me.Label19.Height = 0.2362205!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 0.03937006!
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.Label19.Style = "background-color: #DBDCDC; text-align: center"
        Me.Label19.Text = "構成比"
        Me.Label19.Top = 0.2362205!
        Me.Label19.Width = 2.299213!
        '
        'Label18
        '
        Me.Label18.Height = 0.2362205!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 0.0393703!
        Me.Label18.Name = "Label18"
        Me.Label18.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.Label18.Style = "background-color: #DBDCDC; text-align: center"
        Me.Label18.Text = "合　計"
        Me.Label18.Top = 0!
        Me.Label18.Width = 2.299213!
        '
        'TxtSumShien2
        '
        Me.TxtSumShien2.DataField = "要支援２人数"
        Me.TxtSumShien2.DistinctField = ""
        Me.TxtSumShien2.Height = 0.2362205!
        Me.TxtSumShien2.Left = 10.46457!
        Me.TxtSumShien2.MultiLine = false
        Me.TxtSumShien2.Name = "TxtSumShien2"
        Me.TxtSumShien2.OutputFormat = resources.GetString("TxtSumShien2.OutputFormat")
        Me.TxtSumShien2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumShien2.ShrinkToFit = true
        Me.TxtSumShien2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumShien2.SummaryGroup = ""
        Me.TxtSumShien2.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumShien2.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumShien2.Text = Nothing
        Me.TxtSumShien2.Top = 0!
        Me.TxtSumShien2.Width = 0.6771654!
        '
        'TxtSumShien1
        '
        Me.TxtSumShien1.DataField = "要支援１人数"
        Me.TxtSumShien1.DistinctField = ""
        Me.TxtSumShien1.Height = 0.2362205!
        Me.TxtSumShien1.Left = 9.787402!
        Me.TxtSumShien1.MultiLine = false
        Me.TxtSumShien1.Name = "TxtSumShien1"
        Me.TxtSumShien1.OutputFormat = resources.GetString("TxtSumShien1.OutputFormat")
        Me.TxtSumShien1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumShien1.ShrinkToFit = true
        Me.TxtSumShien1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumShien1.SummaryGroup = ""
        Me.TxtSumShien1.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumShien1.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumShien1.Text = Nothing
        Me.TxtSumShien1.Top = 0!
        Me.TxtSumShien1.Width = 0.6771654!
        '
        'TxtSumKaigo5
        '
        Me.TxtSumKaigo5.DataField = "要介護５人数"
        Me.TxtSumKaigo5.DistinctField = ""
        Me.TxtSumKaigo5.Height = 0.2362205!
        Me.TxtSumKaigo5.Left = 9.110236!
        Me.TxtSumKaigo5.MultiLine = false
        Me.TxtSumKaigo5.Name = "TxtSumKaigo5"
        Me.TxtSumKaigo5.OutputFormat = resources.GetString("TxtSumKaigo5.OutputFormat")
        Me.TxtSumKaigo5.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumKaigo5.ShrinkToFit = true
        Me.TxtSumKaigo5.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumKaigo5.SummaryGroup = ""
        Me.TxtSumKaigo5.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumKaigo5.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumKaigo5.Text = Nothing
        Me.TxtSumKaigo5.Top = 0!
        Me.TxtSumKaigo5.Width = 0.6771654!
        '
        'TxtSumKaigo4
        '
        Me.TxtSumKaigo4.DataField = "要介護４人数"
        Me.TxtSumKaigo4.DistinctField = ""
        Me.TxtSumKaigo4.Height = 0.2362205!
        Me.TxtSumKaigo4.Left = 8.433071!
        Me.TxtSumKaigo4.MultiLine = false
        Me.TxtSumKaigo4.Name = "TxtSumKaigo4"
        Me.TxtSumKaigo4.OutputFormat = resources.GetString("TxtSumKaigo4.OutputFormat")
        Me.TxtSumKaigo4.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumKaigo4.ShrinkToFit = true
        Me.TxtSumKaigo4.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumKaigo4.SummaryGroup = ""
        Me.TxtSumKaigo4.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumKaigo4.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumKaigo4.Text = Nothing
        Me.TxtSumKaigo4.Top = 0!
        Me.TxtSumKaigo4.Width = 0.6771654!
        '
        'TxtSumKaigo3
        '
        Me.TxtSumKaigo3.DataField = "要介護３人数"
        Me.TxtSumKaigo3.DistinctField = ""
        Me.TxtSumKaigo3.Height = 0.2362205!
        Me.TxtSumKaigo3.Left = 7.755906!
        Me.TxtSumKaigo3.MultiLine = false
        Me.TxtSumKaigo3.Name = "TxtSumKaigo3"
        Me.TxtSumKaigo3.OutputFormat = resources.GetString("TxtSumKaigo3.OutputFormat")
        Me.TxtSumKaigo3.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumKaigo3.ShrinkToFit = true
        Me.TxtSumKaigo3.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumKaigo3.SummaryGroup = ""
        Me.TxtSumKaigo3.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumKaigo3.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumKaigo3.Text = Nothing
        Me.TxtSumKaigo3.Top = 0!
        Me.TxtSumKaigo3.Width = 0.6771654!
        '
        'TxtSumKaigo2
        '
        Me.TxtSumKaigo2.DataField = "要介護２人数"
        Me.TxtSumKaigo2.DistinctField = ""
        Me.TxtSumKaigo2.Height = 0.2362205!
        Me.TxtSumKaigo2.Left = 7.07874!
        Me.TxtSumKaigo2.MultiLine = false
        Me.TxtSumKaigo2.Name = "TxtSumKaigo2"
        Me.TxtSumKaigo2.OutputFormat = resources.GetString("TxtSumKaigo2.OutputFormat")
        Me.TxtSumKaigo2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumKaigo2.ShrinkToFit = true
        Me.TxtSumKaigo2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumKaigo2.SummaryGroup = ""
        Me.TxtSumKaigo2.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumKaigo2.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumKaigo2.Text = Nothing
        Me.TxtSumKaigo2.Top = 0!
        Me.TxtSumKaigo2.Width = 0.6771654!
        '
        'TxtSumKaigo1
        '
        Me.TxtSumKaigo1.DataField = "要介護１人数"
        Me.TxtSumKaigo1.DistinctField = ""
        Me.TxtSumKaigo1.Height = 0.2362205!
        Me.TxtSumKaigo1.Left = 6.401575!
        Me.TxtSumKaigo1.MultiLine = false
        Me.TxtSumKaigo1.Name = "TxtSumKaigo1"
        Me.TxtSumKaigo1.OutputFormat = resources.GetString("TxtSumKaigo1.OutputFormat")
        Me.TxtSumKaigo1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumKaigo1.ShrinkToFit = true
        Me.TxtSumKaigo1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumKaigo1.SummaryGroup = ""
        Me.TxtSumKaigo1.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumKaigo1.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumKaigo1.Text = Nothing
        Me.TxtSumKaigo1.Top = 0!
        Me.TxtSumKaigo1.Width = 0.6771654!
        '
        'TxtSumWoman
        '
        Me.TxtSumWoman.DataField = "女性人数"
        Me.TxtSumWoman.DistinctField = ""
        Me.TxtSumWoman.Height = 0.2362205!
        Me.TxtSumWoman.Left = 5.72441!
        Me.TxtSumWoman.MultiLine = false
        Me.TxtSumWoman.Name = "TxtSumWoman"
        Me.TxtSumWoman.OutputFormat = resources.GetString("TxtSumWoman.OutputFormat")
        Me.TxtSumWoman.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumWoman.ShrinkToFit = true
        Me.TxtSumWoman.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumWoman.SummaryGroup = ""
        Me.TxtSumWoman.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumWoman.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumWoman.Text = Nothing
        Me.TxtSumWoman.Top = 0!
        Me.TxtSumWoman.Width = 0.6771654!
        '
        'TxtSumMan
        '
        Me.TxtSumMan.DataField = "男性人数"
        Me.TxtSumMan.DistinctField = ""
        Me.TxtSumMan.Height = 0.2362205!
        Me.TxtSumMan.Left = 5.047244!
        Me.TxtSumMan.MultiLine = false
        Me.TxtSumMan.Name = "TxtSumMan"
        Me.TxtSumMan.OutputFormat = resources.GetString("TxtSumMan.OutputFormat")
        Me.TxtSumMan.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumMan.ShrinkToFit = true
        Me.TxtSumMan.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumMan.SummaryGroup = ""
        Me.TxtSumMan.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumMan.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumMan.Text = Nothing
        Me.TxtSumMan.Top = 0!
        Me.TxtSumMan.Width = 0.6771654!
        '
        'TxtSumZennenhi
        '
        Me.TxtSumZennenhi.DataField = ""
        Me.TxtSumZennenhi.DistinctField = ""
        Me.TxtSumZennenhi.Height = 0.2362205!
        Me.TxtSumZennenhi.Left = 4.370079!
        Me.TxtSumZennenhi.MultiLine = false
        Me.TxtSumZennenhi.Name = "TxtSumZennenhi"
        Me.TxtSumZennenhi.OutputFormat = resources.GetString("TxtSumZennenhi.OutputFormat")
        Me.TxtSumZennenhi.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumZennenhi.ShrinkToFit = true
        Me.TxtSumZennenhi.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-" &
    "shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumZennenhi.SummaryGroup = ""
        Me.TxtSumZennenhi.Text = Nothing
        Me.TxtSumZennenhi.Top = 0!
        Me.TxtSumZennenhi.Width = 0.6771654!
        '
        'TxtSumZennenNinzu
        '
        Me.TxtSumZennenNinzu.DataField = "前年人数"
        Me.TxtSumZennenNinzu.DistinctField = ""
        Me.TxtSumZennenNinzu.Height = 0.2362205!
        Me.TxtSumZennenNinzu.Left = 3.692914!
        Me.TxtSumZennenNinzu.MultiLine = false
        Me.TxtSumZennenNinzu.Name = "TxtSumZennenNinzu"
    End Sub
End Class
