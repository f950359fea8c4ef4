Partial Public Class rpt年齢階層別利用状況表
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'ActiveReports デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        'Line74
        Me.Line74.Width = 11.10236!
        Me.Line74.X1 = 0.03937055!
        Me.Line74.X2 = 11.14173!
        Me.Line74.Y1 = 1.889764!
        Me.Line74.Y2 = 1.889764!
        'Line75
        Me.Line75.Height = 0!
        Me.Line75.Left = 0.0393701!
        Me.Line75.LineWeight = 1!
        Me.Line75.Name = "Line75"
        Me.Line75.Top = 2.125984!
        Me.Line75.Width = 11.10236!
        Me.Line75.X1 = 0.0393701!
        Me.Line75.X2 = 11.14173!
        Me.Line75.Y1 = 2.125984!
        Me.Line75.Y2 = 2.125984!
        'Line76
        Me.Line76.Height = 0.708661!
        Me.Line76.Left = 0.03937008!
        Me.Line76.LineWeight = 1!
        Me.Line76.Name = "Line76"
        Me.Line76.Top = 1.417323!
        Me.Line76.Width = 0!
        Me.Line76.X1 = 0.03937008!
        Me.Line76.X2 = 0.03937008!
        Me.Line76.Y1 = 1.417323!
        Me.Line76.Y2 = 2.125984!
        'Line77
        Me.Line77.Height = 0.708661!
        Me.Line77.Left = 11.14174!
        Me.Line77.LineWeight = 1!
        Me.Line77.Name = "Line77"
        Me.Line77.Top = 1.417323!
        Me.Line77.Width = 0!
        Me.Line77.X1 = 11.14174!
        Me.Line77.X2 = 11.14174!
        Me.Line77.Y1 = 1.417323!
        Me.Line77.Y2 = 2.125984!
        'Line78
        Me.Line78.Height = 0.708661!
        Me.Line78.Left = 1.062992!
        Me.Line78.LineWeight = 1!
        Me.Line78.Name = "Line78"
        Me.Line78.Top = 1.417323!
        Me.Line78.Width = 0!
        Me.Line78.X1 = 1.062992!
        Me.Line78.X2 = 1.062992!
        Me.Line78.Y1 = 1.417323!
        Me.Line78.Y2 = 2.125984!
        'Line79
        Me.Line79.Height = 0.708661!
        Me.Line79.Left = 2.070866!
        Me.Line79.LineWeight = 1!
        Me.Line79.Name = "Line79"
        Me.Line79.Top = 1.417323!
        Me.Line79.Width = 0!
        Me.Line79.X1 = 2.070866!
        Me.Line79.X2 = 2.070866!
        Me.Line79.Y1 = 1.417323!
        Me.Line79.Y2 = 2.125984!
        'Line80
        Me.Line80.Height = 0.708661!
        Me.Line80.Left = 3.07874!
        Me.Line80.LineWeight = 1!
        Me.Line80.Name = "Line80"
        Me.Line80.Top = 1.417323!
        Me.Line80.Width = 0!
        Me.Line80.X1 = 3.07874!
        Me.Line80.X2 = 3.07874!
        Me.Line80.Y1 = 1.417323!
        Me.Line80.Y2 = 2.125984!
        'Line81
        Me.Line81.Height = 0.708661!
        Me.Line81.Left = 4.086614!
        Me.Line81.LineWeight = 1!
        Me.Line81.Name = "Line81"
        Me.Line81.Top = 1.417323!
        Me.Line81.Width = 0!
        Me.Line81.X1 = 4.086614!
        Me.Line81.X2 = 4.086614!
        Me.Line81.Y1 = 1.417323!
        Me.Line81.Y2 = 2.125984!
        'Line82
        Me.Line82.Height = 0.708661!
        Me.Line82.Left = 5.094488!
        Me.Line82.LineWeight = 1!
        Me.Line82.Name = "Line82"
        Me.Line82.Top = 1.417323!
        Me.Line82.Width = 0!
        Me.Line82.X1 = 5.094488!
        Me.Line82.X2 = 5.094488!
        Me.Line82.Y1 = 1.417323!
        Me.Line82.Y2 = 2.125984!
        'Line83
        Me.Line83.Height = 0.708661!
        Me.Line83.Left = 6.102362!
        Me.Line83.LineWeight = 1!
        Me.Line83.Name = "Line83"
        Me.Line83.Top = 1.417323!
        Me.Line83.Width = 0!
        Me.Line83.X1 = 6.102362!
        Me.Line83.X2 = 6.102362!
        Me.Line83.Y1 = 1.417323!
        Me.Line83.Y2 = 2.125984!
        'Line84
        Me.Line84.Height = 0.708661!
        Me.Line84.Left = 7.110236!
        Me.Line84.LineWeight = 1!
        Me.Line84.Name = "Line84"
        Me.Line84.Top = 1.417323!
        Me.Line84.Width = 0!
        Me.Line84.X1 = 7.110236!
        Me.Line84.X2 = 7.110236!
        Me.Line84.Y1 = 1.417323!
        Me.Line84.Y2 = 2.125984!
        'Line85
        Me.Line85.Height = 0.708661!
        Me.Line85.Left = 8.118111!
        Me.Line85.LineWeight = 1!
        Me.Line85.Name = "Line85"
        Me.Line85.Top = 1.417323!
        Me.Line85.Width = 0!
        Me.Line85.X1 = 8.118111!
        Me.Line85.X2 = 8.118111!
        Me.Line85.Y1 = 1.417323!
        Me.Line85.Y2 = 2.125984!
        'Line86
        Me.Line86.Height = 0.708661!
        Me.Line86.Left = 9.125984!
        Me.Line86.LineWeight = 1!
        Me.Line86.Name = "Line86"
        Me.Line86.Top = 1.417323!
        Me.Line86.Width = 0!
        Me.Line86.X1 = 9.125984!
        Me.Line86.X2 = 9.125984!
        Me.Line86.Y1 = 1.417323!
        Me.Line86.Y2 = 2.125984!
        'Line87
        Me.Line87.Height = 0.708661!
        Me.Line87.Left = 10.13386!
        Me.Line87.LineWeight = 1!
        Me.Line87.Name = "Line87"
        Me.Line87.Top = 1.417323!
        Me.Line87.Width = 0!
        Me.Line87.X1 = 10.13386!
        Me.Line87.X2 = 10.13386!
        Me.Line87.Y1 = 1.417323!
        Me.Line87.Y2 = 2.125984!
        'Line72
        Me.Line72.Height = 0!
        Me.Line72.Left = 0.03937054!
        Me.Line72.LineWeight = 1!
        Me.Line72.Name = "Line72"
        Me.Line72.Top = 1.417323!
        Me.Line72.Width = 11.10236!
        Me.Line72.X1 = 0.03937054!
        Me.Line72.X2 = 11.14173!
        Me.Line72.Y1 = 1.417323!
        Me.Line72.Y2 = 1.417323!
        'TxtLowWoman_2
        Me.TxtLowWoman_2.DataField = ""
        Me.TxtLowWoman_2.DistinctField = ""
        Me.TxtLowWoman_2.Height = 0.2362205!
        Me.TxtLowWoman_2.Left = 2.070866!
        Me.TxtLowWoman_2.MultiLine = False
        Me.TxtLowWoman_2.Name = "TxtLowWoman_2"
        Me.TxtLowWoman_2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLowWoman_2.ShrinkToFit = True
        Me.TxtLowWoman_2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLowWoman_2.SummaryGroup = ""
        Me.TxtLowWoman_2.Text = Nothing
        Me.TxtLowWoman_2.Top = 2.716536!
        Me.TxtLowWoman_2.Width = 1.007874!
        'TxtLowKaigo1_2
        Me.TxtLowKaigo1_2.DataField = ""
        Me.TxtLowKaigo1_2.DistinctField = ""
        Me.TxtLowKaigo1_2.Height = 0.2362205!
        Me.TxtLowKaigo1_2.Left = 3.07874!
        Me.TxtLowKaigo1_2.MultiLine = False
        Me.TxtLowKaigo1_2.Name = "TxtLowKaigo1_2"
        Me.TxtLowKaigo1_2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLowKaigo1_2.ShrinkToFit = True
        Me.TxtLowKaigo1_2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLowKaigo1_2.SummaryGroup = ""
        Me.TxtLowKaigo1_2.Text = Nothing
        Me.TxtLowKaigo1_2.Top = 2.716536!
        Me.TxtLowKaigo1_2.Width = 1.007874!
        'TxtLowKaigo2_2
        Me.TxtLowKaigo2_2.DataField = ""
        Me.TxtLowKaigo2_2.DistinctField = ""
        Me.TxtLowKaigo2_2.Height = 0.2362205!
        Me.TxtLowKaigo2_2.Left = 4.086614!
        Me.TxtLowKaigo2_2.MultiLine = False
        Me.TxtLowKaigo2_2.Name = "TxtLowKaigo2_2"
        Me.TxtLowKaigo2_2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLowKaigo2_2.ShrinkToFit = True
        Me.TxtLowKaigo2_2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLowKaigo2_2.SummaryGroup = ""
        Me.TxtLowKaigo2_2.Text = Nothing
        Me.TxtLowKaigo2_2.Top = 2.716536!
        Me.TxtLowKaigo2_2.Width = 1.007874!
        'TxtLowKaigo3_2
        Me.TxtLowKaigo3_2.DataField = ""
        Me.TxtLowKaigo3_2.DistinctField = ""
        Me.TxtLowKaigo3_2.Height = 0.2362205!
        Me.TxtLowKaigo3_2.Left = 5.094488!
        Me.TxtLowKaigo3_2.MultiLine = False
        Me.TxtLowKaigo3_2.Name = "TxtLowKaigo3_2"
        Me.TxtLowKaigo3_2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLowKaigo3_2.ShrinkToFit = True
        Me.TxtLowKaigo3_2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLowKaigo3_2.SummaryGroup = ""
        Me.TxtLowKaigo3_2.Text = Nothing
        Me.TxtLowKaigo3_2.Top = 2.716536!
        Me.TxtLowKaigo3_2.Width = 1.007874!
        'TxtLowKaigo4_2
        Me.TxtLowKaigo4_2.DataField = ""
        Me.TxtLowKaigo4_2.DistinctField = ""
        Me.TxtLowKaigo4_2.Height = 0.2362205!
        Me.TxtLowKaigo4_2.Left = 6.102362!
        Me.TxtLowKaigo4_2.MultiLine = False
        Me.TxtLowKaigo4_2.Name = "TxtLowKaigo4_2"
        Me.TxtLowKaigo4_2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLowKaigo4_2.ShrinkToFit = True
        Me.TxtLowKaigo4_2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLowKaigo4_2.SummaryGroup = ""
        Me.TxtLowKaigo4_2.Text = Nothing
        Me.TxtLowKaigo4_2.Top = 2.716536!
        Me.TxtLowKaigo4_2.Width = 1.007874!
        'TxtLowKaigo5_2
        Me.TxtLowKaigo5_2.DataField = ""
        Me.TxtLowKaigo5_2.DistinctField = ""
        Me.TxtLowKaigo5_2.Height = 0.2362205!
        Me.TxtLowKaigo5_2.Left = 7.110236!
        Me.TxtLowKaigo5_2.MultiLine = False
        Me.TxtLowKaigo5_2.Name = "TxtLowKaigo5_2"
        Me.TxtLowKaigo5_2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLowKaigo5_2.ShrinkToFit = True
        Me.TxtLowKaigo5_2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLowKaigo5_2.SummaryGroup = ""
        Me.TxtLowKaigo5_2.Text = Nothing
        Me.TxtLowKaigo5_2.Top = 2.716536!
        Me.TxtLowKaigo5_2.Width = 1.007874!
        'TxtLowShien1_2
        Me.TxtLowShien1_2.DataField = ""
        Me.TxtLowShien1_2.DistinctField = ""
        Me.TxtLowShien1_2.Height = 0.2362205!
        Me.TxtLowShien1_2.Left = 8.118111!
        Me.TxtLowShien1_2.MultiLine = False
        Me.TxtLowShien1_2.Name = "TxtLowShien1_2"
        Me.TxtLowShien1_2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLowShien1_2.ShrinkToFit = True
        Me.TxtLowShien1_2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLowShien1_2.SummaryGroup = ""
        Me.TxtLowShien1_2.Text = Nothing
        Me.TxtLowShien1_2.Top = 2.716536!
        Me.TxtLowShien1_2.Width = 1.007874!
        'TxtLowShien2_2
        Me.TxtLowShien2_2.DataField = ""
        Me.TxtLowShien2_2.DistinctField = ""
        Me.TxtLowShien2_2.Height = 0.2362205!
        Me.TxtLowShien2_2.Left = 9.125984!
        Me.TxtLowShien2_2.MultiLine = False
        Me.TxtLowShien2_2.Name = "TxtLowShien2_2"
        Me.TxtLowShien2_2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLowShien2_2.ShrinkToFit = True
        Me.TxtLowShien2_2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLowShien2_2.SummaryGroup = ""
        Me.TxtLowShien2_2.Text = Nothing
        Me.TxtLowShien2_2.Top = 2.716536!
        Me.TxtLowShien2_2.Width = 1.007874!
        'TxtLow_2
        Me.TxtLow_2.DataField = ""
        Me.TxtLow_2.DistinctField = ""
        Me.TxtLow_2.Height = 0.2362205!
        Me.TxtLow_2.Left = 10.13386!
        Me.TxtLow_2.MultiLine = False
        Me.TxtLow_2.Name = "TxtLow_2"
        Me.TxtLow_2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLow_2.ShrinkToFit = True
        Me.TxtLow_2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLow_2.SummaryGroup = ""
        Me.TxtLow_2.Text = Nothing
        Me.TxtLow_2.Top = 2.716536!
        Me.TxtLow_2.Width = 1.007874!
        'TxtLowMan_2
        Me.TxtLowMan_2.DataField = ""
        Me.TxtLowMan_2.DistinctField = ""
        Me.TxtLowMan_2.Height = 0.2362205!
        Me.TxtLowMan_2.Left = 1.062992!
        Me.TxtLowMan_2.MultiLine = False
        Me.TxtLowMan_2.Name = "TxtLowMan_2"
        Me.TxtLowMan_2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLowMan_2.ShrinkToFit = True
        Me.TxtLowMan_2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLowMan_2.SummaryGroup = ""
        Me.TxtLowMan_2.Text = Nothing
        Me.TxtLowMan_2.Top = 2.716536!
        Me.TxtLowMan_2.Width = 1.007874!
        'TxtLow_1
        Me.TxtLow_1.DataField = ""
        Me.TxtLow_1.DistinctField = ""
        Me.TxtLow_1.Height = 0.2362205!
        Me.TxtLow_1.Left = 10.13386!
        Me.TxtLow_1.MultiLine = False
        Me.TxtLow_1.Name = "TxtLow_1"
        Me.TxtLow_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLow_1.ShrinkToFit = True
        Me.TxtLow_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLow_1.SummaryGroup = ""
        Me.TxtLow_1.Text = Nothing
        Me.TxtLow_1.Top = 2.480315!
        Me.TxtLow_1.Width = 1.007874!
        'TxtLowShien2_1
        Me.TxtLowShien2_1.DataField = ""
        Me.TxtLowShien2_1.DistinctField = ""
        Me.TxtLowShien2_1.Height = 0.2362205!
        Me.TxtLowShien2_1.Left = 9.125984!
        Me.TxtLowShien2_1.MultiLine = False
        Me.TxtLowShien2_1.Name = "TxtLowShien2_1"
        Me.TxtLowShien2_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLowShien2_1.ShrinkToFit = True
        Me.TxtLowShien2_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLowShien2_1.SummaryGroup = ""
        Me.TxtLowShien2_1.Text = Nothing
        Me.TxtLowShien2_1.Top = 2.480315!
        Me.TxtLowShien2_1.Width = 1.007874!
        'TxtLowShien1_1
        Me.TxtLowShien1_1.DataField = ""
        Me.TxtLowShien1_1.DistinctField = ""
        Me.TxtLowShien1_1.Height = 0.2362205!
        Me.TxtLowShien1_1.Left = 8.118111!
        Me.TxtLowShien1_1.MultiLine = False
        Me.TxtLowShien1_1.Name = "TxtLowShien1_1"
        Me.TxtLowShien1_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLowShien1_1.ShrinkToFit = True
        Me.TxtLowShien1_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLowShien1_1.SummaryGroup = ""
        Me.TxtLowShien1_1.Text = Nothing
        Me.TxtLowShien1_1.Top = 2.480315!
        Me.TxtLowShien1_1.Width = 1.007874!
        'TxtLowKaigo5_1
        Me.TxtLowKaigo5_1.DataField = ""
        Me.TxtLowKaigo5_1.DistinctField = ""
        Me.TxtLowKaigo5_1.Height = 0.2362205!
        Me.TxtLowKaigo5_1.Left = 7.110236!
        Me.TxtLowKaigo5_1.MultiLine = False
        Me.TxtLowKaigo5_1.Name = "TxtLowKaigo5_1"
        Me.TxtLowKaigo5_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLowKaigo5_1.ShrinkToFit = True
        Me.TxtLowKaigo5_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLowKaigo5_1.SummaryGroup = ""
        Me.TxtLowKaigo5_1.Text = Nothing
        Me.TxtLowKaigo5_1.Top = 2.480315!
        Me.TxtLowKaigo5_1.Width = 1.007874!
        'TxtLowKaigo4_1
        Me.TxtLowKaigo4_1.DataField = ""
        Me.TxtLowKaigo4_1.DistinctField = ""
        Me.TxtLowKaigo4_1.Height = 0.2362205!
        Me.TxtLowKaigo4_1.Left = 6.102362!
        Me.TxtLowKaigo4_1.MultiLine = False
        Me.TxtLowKaigo4_1.Name = "TxtLowKaigo4_1"
        Me.TxtLowKaigo4_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLowKaigo4_1.ShrinkToFit = True
        Me.TxtLowKaigo4_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLowKaigo4_1.SummaryGroup = ""
        Me.TxtLowKaigo4_1.Text = Nothing
        Me.TxtLowKaigo4_1.Top = 2.480315!
        Me.TxtLowKaigo4_1.Width = 1.007874!
        'TxtLowKaigo3_1
        Me.TxtLowKaigo3_1.DataField = ""
        Me.TxtLowKaigo3_1.DistinctField = ""
        Me.TxtLowKaigo3_1.Height = 0.2362205!
        Me.TxtLowKaigo3_1.Left = 5.094488!
        Me.TxtLowKaigo3_1.MultiLine = False
        Me.TxtLowKaigo3_1.Name = "TxtLowKaigo3_1"
        Me.TxtLowKaigo3_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLowKaigo3_1.ShrinkToFit = True
        Me.TxtLowKaigo3_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLowKaigo3_1.SummaryGroup = ""
        Me.TxtLowKaigo3_1.Text = Nothing
        Me.TxtLowKaigo3_1.Top = 2.480315!
        Me.TxtLowKaigo3_1.Width = 1.007874!
        'TxtLowKaigo2_1
        Me.TxtLowKaigo2_1.DataField = ""
        Me.TxtLowKaigo2_1.DistinctField = ""
        Me.TxtLowKaigo2_1.Height = 0.2362205!
        Me.TxtLowKaigo2_1.Left = 4.086614!
        Me.TxtLowKaigo2_1.MultiLine = False
        Me.TxtLowKaigo2_1.Name = "TxtLowKaigo2_1"
        Me.TxtLowKaigo2_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLowKaigo2_1.ShrinkToFit = True
        Me.TxtLowKaigo2_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLowKaigo2_1.SummaryGroup = ""
        Me.TxtLowKaigo2_1.Text = Nothing
        Me.TxtLowKaigo2_1.Top = 2.480315!
        Me.TxtLowKaigo2_1.Width = 1.007874!
        'TxtLowKaigo1_1
        Me.TxtLowKaigo1_1.DataField = ""
        Me.TxtLowKaigo1_1.DistinctField = ""
        Me.TxtLowKaigo1_1.Height = 0.2362205!
        Me.TxtLowKaigo1_1.Left = 3.07874!
        Me.TxtLowKaigo1_1.MultiLine = False
        Me.TxtLowKaigo1_1.Name = "TxtLowKaigo1_1"
        Me.TxtLowKaigo1_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLowKaigo1_1.ShrinkToFit = True
        Me.TxtLowKaigo1_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLowKaigo1_1.SummaryGroup = ""
        Me.TxtLowKaigo1_1.Text = Nothing
        Me.TxtLowKaigo1_1.Top = 2.480315!
        Me.TxtLowKaigo1_1.Width = 1.007874!
        'TxtLowWoman_1
        Me.TxtLowWoman_1.DataField = ""
        Me.TxtLowWoman_1.DistinctField = ""
        Me.TxtLowWoman_1.Height = 0.2362205!
        Me.TxtLowWoman_1.Left = 2.070866!
        Me.TxtLowWoman_1.MultiLine = False
        Me.TxtLowWoman_1.Name = "TxtLowWoman_1"
        Me.TxtLowWoman_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLowWoman_1.ShrinkToFit = True
        Me.TxtLowWoman_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLowWoman_1.SummaryGroup = ""
        Me.TxtLowWoman_1.Text = Nothing
        Me.TxtLowWoman_1.Top = 2.480315!
        Me.TxtLowWoman_1.Width = 1.007874!
        'TxtLowMan_1
        Me.TxtLowMan_1.DataField = ""
        Me.TxtLowMan_1.DistinctField = ""
        Me.TxtLowMan_1.Height = 0.2362205!
        Me.TxtLowMan_1.Left = 1.062992!
        Me.TxtLowMan_1.MultiLine = False
        Me.TxtLowMan_1.Name = "TxtLowMan_1"
        Me.TxtLowMan_1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtLowMan_1.ShrinkToFit = True
        Me.TxtLowMan_1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; dd" & _
    "o-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtLowMan_1.SummaryGroup = ""
        Me.TxtLowMan_1.Text = Nothing
        Me.TxtLowMan_1.Top = 2.480315!
        Me.TxtLowMan_1.Width = 1.007874!
        'Label49
        Me.Label49.Height = 0.2362205!
        Me.Label49.HyperLink = Nothing
        Me.Label49.Left = 0.03937008!
        Me.Label49.Name = "Label49"
        Me.Label49.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.Label49.Style = "text-align: center"
        Me.Label49.Text = "前年"
        Me.Label49.Top = 2.716536!
        Me.Label49.Width = 1.023622!
        'Label50
        Me.Label50.Height = 0.2362205!
        Me.Label50.HyperLink = Nothing
        Me.Label50.Left = 0.03937008!
        Me.Label50.Name = "Label50"
        Me.Label50.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.Label50.Style = "text-align: center"
        Me.Label50.Text = "当年"
        Me.Label50.Top = 2.480315!
        Me.Label50.Width = 1.023622!
        'Label51
        Me.Label51.Height = 0.2362205!
        Me.Label51.HyperLink = Nothing
        Me.Label51.Left = 10.13386!
        Me.Label51.MultiLine = False
        Me.Label51.Name = "Label51"
        Me.Label51.ShrinkToFit = True
        Me.Label51.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" & _
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label51.Text = "全体"
        Me.Label51.Top = 2.244095!
        Me.Label51.Width = 1.007874!
        'Label53
        Me.Label53.Height = 0.2362205!
        Me.Label53.HyperLink = Nothing
        Me.Label53.Left = 9.125984!
        Me.Label53.MultiLine = False
        Me.Label53.Name = "Label53"
        Me.Label53.ShrinkToFit = True
        Me.Label53.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" & _
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label53.Text = "要支援２"
        Me.Label53.Top = 2.244095!
        Me.Label53.Width = 1.007874!
        'Label54
        Me.Label54.Height = 0.2362205!
        Me.Label54.HyperLink = Nothing
        Me.Label54.Left = 8.118111!
        Me.Label54.MultiLine = False
        Me.Label54.Name = "Label54"
        Me.Label54.ShrinkToFit = True
        Me.Label54.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" & _
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label54.Text = "要支援１"
        Me.Label54.Top = 2.244095!
        Me.Label54.Width = 1.007874!
        'Label55
        Me.Label55.Height = 0.2362205!
        Me.Label55.HyperLink = Nothing
        Me.Label55.Left = 7.110236!
        Me.Label55.MultiLine = False
        Me.Label55.Name = "Label55"
        Me.Label55.ShrinkToFit = True
        Me.Label55.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" & _
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label55.Text = "要介護５"
        Me.Label55.Top = 2.244095!
        Me.Label55.Width = 1.007874!
        'Label56
        Me.Label56.Height = 0.2362205!
        Me.Label56.HyperLink = Nothing
        Me.Label56.Left = 6.102362!
        Me.Label56.MultiLine = False
        Me.Label56.Name = "Label56"
        Me.Label56.ShrinkToFit = True
        Me.Label56.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" & _
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label56.Text = "要介護４"
        Me.Label56.Top = 2.244095!
        Me.Label56.Width = 1.007874!
        'Label57
        Me.Label57.Height = 0.2362205!
        Me.Label57.HyperLink = Nothing
        Me.Label57.Left = 5.094488!
        Me.Label57.MultiLine = False
        Me.Label57.Name = "Label57"
        Me.Label57.ShrinkToFit = True
        Me.Label57.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" & _
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label57.Text = "要介護３"
        Me.Label57.Top = 2.244095!
        Me.Label57.Width = 1.007874!
        'Label58
        Me.Label58.Height = 0.2362205!
        Me.Label58.HyperLink = Nothing
        Me.Label58.Left = 4.086614!
        Me.Label58.MultiLine = False
        Me.Label58.Name = "Label58"
        Me.Label58.ShrinkToFit = True
        Me.Label58.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" & _
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label58.Text = "要介護２"
        Me.Label58.Top = 2.244095!
        Me.Label58.Width = 1.007874!
        'Label59
        Me.Label59.Height = 0.2362205!
        Me.Label59.HyperLink = Nothing
        Me.Label59.Left = 3.07874!
        Me.Label59.MultiLine = False
        Me.Label59.Name = "Label59"
        Me.Label59.ShrinkToFit = True
        Me.Label59.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" & _
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label59.Text = "要介護１"
        Me.Label59.Top = 2.244095!
        Me.Label59.Width = 1.007874!
        'Label60
        Me.Label60.Height = 0.2362205!
        Me.Label60.HyperLink = Nothing
        Me.Label60.Left = 2.070866!
        Me.Label60.MultiLine = False
        Me.Label60.Name = "Label60"
        Me.Label60.ShrinkToFit = True
        Me.Label60.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" & _
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label60.Text = "女性"
        Me.Label60.Top = 2.244095!
        Me.Label60.Width = 1.007874!
        'Label61
        Me.Label61.Height = 0.2362205!
        Me.Label61.HyperLink = Nothing
        Me.Label61.Left = 1.062992!
        Me.Label61.MultiLine = False
        Me.Label61.Name = "Label61"
        Me.Label61.ShrinkToFit = True
        Me.Label61.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" & _
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label61.Text = "男性"
        Me.Label61.Top = 2.244095!
        Me.Label61.Width = 1.007874!
        'Label62
        Me.Label62.Height = 0.2362205!
        Me.Label62.HyperLink = Nothing
        Me.Label62.Left = 0.03937008!
        Me.Label62.MultiLine = False
        Me.Label62.Name = "Label62"
        Me.Label62.ShrinkToFit = True
        Me.Label62.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" & _
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label62.Text = "最低年齢"
        Me.Label62.Top = 2.244095!
        Me.Label62.Width = 1.023622!
        'Line90
        Me.Line90.Height = 0!
        Me.Line90.Left = 0.0393701!
        Me.Line90.LineWeight = 1!
        Me.Line90.Name = "Line90"
        Me.Line90.Top = 2.480315!
        Me.Line90.Width = 11.10236!
        Me.Line90.X1 = 0.0393701!
        Me.Line90.X2 = 11.14173!
        Me.Line90.Y1 = 2.480315!
        Me.Line90.Y2 = 2.480315!
        'Line91
        Me.Line91.Height = 0!
        Me.Line91.Left = 0.03937056!
        Me.Line91.LineWeight = 1!
        Me.Line91.Name = "Line91"
        Me.Line91.Top = 2.716536!
        Me.Line91.Width = 11.10236!
        Me.Line91.X1 = 0.03937056!
        Me.Line91.X2 = 11.14173!
        Me.Line91.Y1 = 2.716536!
        Me.Line91.Y2 = 2.716536!
        'Line92
        Me.Line92.Height = 0!
        Me.Line92.Left = 0.0393701!
        Me.Line92.LineWeight = 1!
        Me.Line92.Name = "Line92"
        Me.Line92.Top = 2.952756!
        Me.Line92.Width = 11.10236!
        Me.Line92.X1 = 0.0393701!
        Me.Line92.X2 = 11.14173!
        Me.Line92.Y1 = 2.952756!
        Me.Line92.Y2 = 2.952756!
        'Line93
        Me.Line93.Height = 0.7086608!
        Me.Line93.Left = 0.03937008!
        Me.Line93.LineWeight = 1!
        Me.Line93.Name = "Line93"
        Me.Line93.Top = 2.244095!
        Me.Line93.Width = 0!
        Me.Line93.X1 = 0.03937008!
        Me.Line93.X2 = 0.03937008!
        Me.Line93.Y1 = 2.244095!
        Me.Line93.Y2 = 2.952756!
        'Line94
        Me.Line94.Height = 0.7086608!
        Me.Line94.Left = 11.14174!
        Me.Line94.LineWeight = 1!
        Me.Line94.Name = "Line94"
        Me.Line94.Top = 2.244095!
        Me.Line94.Width = 0!
        Me.Line94.X1 = 11.14174!
        Me.Line94.X2 = 11.14174!
        Me.Line94.Y1 = 2.244095!
        Me.Line94.Y2 = 2.952756!
        'Line95
        Me.Line95.Height = 0.7086608!
        Me.Line95.Left = 1.062992!
        Me.Line95.LineWeight = 1!
        Me.Line95.Name = "Line95"
        Me.Line95.Top = 2.244095!
        Me.Line95.Width = 0!
        Me.Line95.X1 = 1.062992!
        Me.Line95.X2 = 1.062992!
        Me.Line95.Y1 = 2.244095!
        Me.Line95.Y2 = 2.952756!
        'Line96
        Me.Line96.Height = 0.7086608!
        Me.Line96.Left = 2.070866!
        Me.Line96.LineWeight = 1!
        Me.Line96.Name = "Line96"
        Me.Line96.Top = 2.244095!
        Me.Line96.Width = 0!
        Me.Line96.X1 = 2.070866!
        Me.Line96.X2 = 2.070866!
        Me.Line96.Y1 = 2.244095!
        Me.Line96.Y2 = 2.952756!
        'Line97
        Me.Line97.Height = 0.7086608!
        Me.Line97.Left = 3.07874!
        Me.Line97.LineWeight = 1!
        Me.Line97.Name = "Line97"
        Me.Line97.Top = 2.244095!
        Me.Line97.Width = 0!
        Me.Line97.X1 = 3.07874!
        Me.Line97.X2 = 3.07874!
        Me.Line97.Y1 = 2.244095!
        Me.Line97.Y2 = 2.952756!
        'Line98
        Me.Line98.Height = 0.7086608!
        Me.Line98.Left = 4.086614!
        Me.Line98.LineWeight = 1!
        Me.Line98.Name = "Line98"
        Me.Line98.Top = 2.244095!
        Me.Line98.Width = 0!
        Me.Line98.X1 = 4.086614!
        Me.Line98.X2 = 4.086614!
        Me.Line98.Y1 = 2.244095!
        Me.Line98.Y2 = 2.952756!
        'Line99
        Me.Line99.Height = 0.7086608!
        Me.Line99.Left = 5.094488!
        Me.Line99.LineWeight = 1!
        Me.Line99.Name = "Line99"
        Me.Line99.Top = 2.244095!
        Me.Line99.Width = 0!
        Me.Line99.X1 = 5.094488!
        Me.Line99.X2 = 5.094488!
        Me.Line99.Y1 = 2.244095!
        Me.Line99.Y2 = 2.952756!
        'Line100
        Me.Line100.Height = 0.7086608!
        Me.Line100.Left = 6.102362!
        Me.Line100.LineWeight = 1!
        Me.Line100.Name = "Line100"
        Me.Line100.Top = 2.244095!
        Me.Line100.Width = 0!
        Me.Line100.X1 = 6.102362!
        Me.Line100.X2 = 6.102362!
        Me.Line100.Y1 = 2.244095!
        Me.Line100.Y2 = 2.952756!
        'Line101
        Me.Line101.Height = 0.7086608!
        Me.Line101.Left = 7.110236!
        Me.Line101.LineWeight = 1!
        Me.Line101.Name = "Line101"
        Me.Line101.Top = 2.244095!
        Me.Line101.Width = 0!
        Me.Line101.X1 = 7.110236!
        Me.Line101.X2 = 7.110236!
        Me.Line101.Y1 = 2.244095!
        Me.Line101.Y2 = 2.952756!
        'Line102
        Me.Line102.Height = 0.7086608!
        Me.Line102.Left = 8.118111!
        Me.Line102.LineWeight = 1!
        Me.Line102.Name = "Line102"
        Me.Line102.Top = 2.244095!
        Me.Line102.Width = 0!
        Me.Line102.X1 = 8.118111!
        Me.Line102.X2 = 8.118111!
        Me.Line102.Y1 = 2.244095!
        Me.Line102.Y2 = 2.952756!
        'Line103
        Me.Line103.Height = 0.7086608!
        Me.Line103.Left = 9.125984!
        Me.Line103.LineWeight = 1!
        Me.Line103.Name = "Line103"
        Me.Line103.Top = 2.244095!
        Me.Line103.Width = 0!
        Me.Line103.X1 = 9.125984!
        Me.Line103.X2 = 9.125984!
        Me.Line103.Y1 = 2.244095!
        Me.Line103.Y2 = 2.952756!
        'Line104
        Me.Line104.Height = 0.7086608!
        Me.Line104.Left = 10.13386!
        Me.Line104.LineWeight = 1!
        Me.Line104.Name = "Line104"
        Me.Line104.Top = 2.244095!
        Me.Line104.Width = 0!
        Me.Line104.X1 = 10.13386!
        Me.Line104.X2 = 10.13386!
        Me.Line104.Y1 = 2.244095!
        Me.Line104.Y2 = 2.952756!
        'Line89
        Me.Line89.Height = 0!
        Me.Line89.Left = 0.03937054!
        Me.Line89.LineWeight = 1!
        Me.Line89.Name = "Line89"
    End Sub

End Class
