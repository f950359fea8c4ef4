Partial Public Class rpt年齢階層別利用状況表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは、Active Reports デザイナで必要です。
    'Active Reports デザイナを使用して変更できます。  
    'コード エディタを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        '
        'Label59
        '
        Me.Label59.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to-" &
    "fit: true; ddo-wrap-mode: nowrap"
        Me.Label59.Text = "要介護１"
        Me.Label59.Top = 2.244095!
        Me.Label59.Width = 0.9251965!
        '
        'Label60
        '
        Me.Label60.Height = 0.2362205!
        Me.Label60.HyperLink = Nothing
        Me.Label60.Left = 1.889764!
        Me.Label60.MultiLine = False
        Me.Label60.Name = "Label60"
        Me.Label60.ShrinkToFit = True
        Me.Label60.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to-" &
    "fit: true; ddo-wrap-mode: nowrap"
        Me.Label60.Text = "女性"
        Me.Label60.Top = 2.244095!
        Me.Label60.Width = 0.9251965!
        '
        'Label61
        '
        Me.Label61.Height = 0.2362205!
        Me.Label61.HyperLink = Nothing
        Me.Label61.Left = 0.9645674!
        Me.Label61.MultiLine = False
        Me.Label61.Name = "Label61"
        Me.Label61.ShrinkToFit = True
        Me.Label61.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to-" &
    "fit: true; ddo-wrap-mode: nowrap"
        Me.Label61.Text = "男性"
        Me.Label61.Top = 2.244095!
        Me.Label61.Width = 0.9251965!
        '
        'Label62
        '
        Me.Label62.Height = 0.2362205!
        Me.Label62.HyperLink = Nothing
        Me.Label62.Left = 0.03937008!
        Me.Label62.MultiLine = False
        Me.Label62.Name = "Label62"
        Me.Label62.ShrinkToFit = True
        Me.Label62.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to-" &
    "fit: true; ddo-wrap-mode: nowrap"
        Me.Label62.Text = "最低年齢"
        Me.Label62.Top = 2.244095!
        Me.Label62.Width = 0.9251965!
        '
        'Line90
        '
        Me.Line90.Height = 0!
        Me.Line90.Left = 0.0393701!
        Me.Line90.LineWeight = 1.0!
        Me.Line90.Name = "Line90"
        Me.Line90.Top = 2.480315!
        Me.Line90.Width = 11.10236!
        Me.Line90.X1 = 0.0393701!
        Me.Line90.X2 = 11.14173!
        Me.Line90.Y1 = 2.480315!
        Me.Line90.Y2 = 2.480315!
        '
        'Line91
        '
        Me.Line91.Height = 0!
        Me.Line91.Left = 0.03937056!
        Me.Line91.LineWeight = 1.0!
        Me.Line91.Name = "Line91"
        Me.Line91.Top = 2.716536!
        Me.Line91.Width = 11.10236!
        Me.Line91.X1 = 0.03937056!
        Me.Line91.X2 = 11.14173!
        Me.Line91.Y1 = 2.716536!
        Me.Line91.Y2 = 2.716536!
        '
        'Line92
        '
        Me.Line92.Height = 0!
        Me.Line92.Left = 0.0393701!
        Me.Line92.LineWeight = 1.0!
        Me.Line92.Name = "Line92"
        Me.Line92.Top = 2.952756!
        Me.Line92.Width = 11.10236!
        Me.Line92.X1 = 0.0393701!
        Me.Line92.X2 = 11.14173!
        Me.Line92.Y1 = 2.952756!
        Me.Line92.Y2 = 2.952756!
        '
        'Line93
        '
        Me.Line93.Height = 0.7086608!
        Me.Line93.Left = 0.03937008!
        Me.Line93.LineWeight = 1.0!
        Me.Line93.Name = "Line93"
        Me.Line93.Top = 2.244095!
        Me.Line93.Width = 0!
        Me.Line93.X1 = 0.03937008!
        Me.Line93.X2 = 0.03937008!
        Me.Line93.Y1 = 2.244095!
        Me.Line93.Y2 = 2.952756!
        '
        'Line94
        '
        Me.Line94.Height = 0.7086608!
        Me.Line94.Left = 11.14174!
        Me.Line94.LineWeight = 1.0!
        Me.Line94.Name = "Line94"
        Me.Line94.Top = 2.244095!
        Me.Line94.Width = 0!
        Me.Line94.X1 = 11.14174!
        Me.Line94.X2 = 11.14174!
        Me.Line94.Y1 = 2.244095!
        Me.Line94.Y2 = 2.952756!
        '
        'Line95
        '
        Me.Line95.Height = 0.7086608!
        Me.Line95.Left = 0.9645666!
        Me.Line95.LineWeight = 1.0!
        Me.Line95.Name = "Line95"
        Me.Line95.Top = 2.244095!
        Me.Line95.Width = 0!
        Me.Line95.X1 = 0.9645666!
        Me.Line95.X2 = 0.9645666!
        Me.Line95.Y1 = 2.244095!
        Me.Line95.Y2 = 2.952756!
        '
        'Line96
        '
        Me.Line96.Height = 0.7086608!
        Me.Line96.Left = 1.889764!
        Me.Line96.LineWeight = 1.0!
        Me.Line96.Name = "Line96"
        Me.Line96.Top = 2.244095!
        Me.Line96.Width = 0!
        Me.Line96.X1 = 1.889764!
        Me.Line96.X2 = 1.889764!
        Me.Line96.Y1 = 2.244095!
        Me.Line96.Y2 = 2.952756!
        '
        'Line97
        '
        Me.Line97.Height = 0.7086608!
        Me.Line97.Left = 2.81496!
        Me.Line97.LineWeight = 1.0!
        Me.Line97.Name = "Line97"
        Me.Line97.Top = 2.244095!
        Me.Line97.Width = 0!
        Me.Line97.X1 = 2.81496!
        Me.Line97.X2 = 2.81496!
        Me.Line97.Y1 = 2.244095!
        Me.Line97.Y2 = 2.952756!
        '
        'Line98
        '
        Me.Line98.Height = 0.7086608!
        Me.Line98.Left = 3.740158!
        Me.Line98.LineWeight = 1.0!
        Me.Line98.Name = "Line98"
        Me.Line98.Top = 2.244095!
        Me.Line98.Width = 0!
        Me.Line98.X1 = 3.740158!
        Me.Line98.X2 = 3.740158!
        Me.Line98.Y1 = 2.244095!
        Me.Line98.Y2 = 2.952756!
        '
        'Line99
        '
        Me.Line99.Height = 0.7086608!
        Me.Line99.Left = 4.665355!
        Me.Line99.LineWeight = 1.0!
        Me.Line99.Name = "Line99"
        Me.Line99.Top = 2.244095!
        Me.Line99.Width = 0!
        Me.Line99.X1 = 4.665355!
        Me.Line99.X2 = 4.665355!
        Me.Line99.Y1 = 2.244095!
        Me.Line99.Y2 = 2.952756!
        '
        'Line100
        '
        Me.Line100.Height = 0.7086608!
        Me.Line100.Left = 5.590551!
        Me.Line100.LineWeight = 1.0!
        Me.Line100.Name = "Line100"
        Me.Line100.Top = 2.244095!
        Me.Line100.Width = 0!
        Me.Line100.X1 = 5.590551!
        Me.Line100.X2 = 5.590551!
        Me.Line100.Y1 = 2.244095!
        Me.Line100.Y2 = 2.952756!
        '
        'Line101
        '
        Me.Line101.Height = 0.7086608!
        Me.Line101.Left = 6.515748!
        Me.Line101.LineWeight = 1.0!
        Me.Line101.Name = "Line101"
        Me.Line101.Top = 2.244095!
        Me.Line101.Width = 0!
        Me.Line101.X1 = 6.515748!
        Me.Line101.X2 = 6.515748!
        Me.Line101.Y1 = 2.244095!
        Me.Line101.Y2 = 2.952756!
        '
        'Line102
        '
        Me.Line102.Height = 0.7086608!
        Me.Line102.Left = 7.440944!
        Me.Line102.LineWeight = 1.0!
        Me.Line102.Name = "Line102"
        Me.Line102.Top = 2.244095!
        Me.Line102.Width = 0!
        Me.Line102.X1 = 7.440944!
        Me.Line102.X2 = 7.440944!
        Me.Line102.Y1 = 2.244095!
        Me.Line102.Y2 = 2.952756!
        '
        'Line103
        '
        Me.Line103.Height = 0.7086608!
        Me.Line103.Left = 8.366146!
        Me.Line103.LineWeight = 1.0!
        Me.Line103.Name = "Line103"
        Me.Line103.Top = 2.244095!
        Me.Line103.Width = 0!
        Me.Line103.X1 = 8.366146!
        Me.Line103.X2 = 8.366146!
        Me.Line103.Y1 = 2.244095!
        Me.Line103.Y2 = 2.952756!
        '
        'Line104
        '
        Me.Line104.Height = 0.7086608!
        Me.Line104.Left = 9.291341!
        Me.Line104.LineWeight = 1.0!
        Me.Line104.Name = "Line104"
        Me.Line104.Top = 2.244095!
        Me.Line104.Width = 0!
        Me.Line104.X1 = 9.291341!
        Me.Line104.X2 = 9.291341!
        Me.Line104.Y1 = 2.244095!
        Me.Line104.Y2 = 2.952756!
        '
        'Line105
        '
        Me.Line105.Height = 0.7086608!
        Me.Line105.Left = 10.21653!
        Me.Line105.LineWeight = 1.0!
        Me.Line105.Name = "Line105"
        Me.Line105.Top = 2.244095!
        Me.Line105.Width = 0!
        Me.Line105.X1 = 10.21653!
        Me.Line105.X2 = 10.21653!
        Me.Line105.Y1 = 2.244095!
        Me.Line105.Y2 = 2.952756!
        '
        'Line89
        '
        Me.Line89.Height = 0!
        Me.Line89.Left = 0.03937054!
        Me.Line89.LineWeight = 1.0!
        Me.Line89.Name = "Line89"
        Me.Line89.Top = 2.244094!
        Me.Line89.Width = 11.10236!
        Me.Line89.X1 = 0.03937054!
        Me.Line89.X2 = 11.14173!
        Me.Line89.Y1 = 2.244094!
        Me.Line89.Y2 = 2.244094!
        '
        '(section)
        '
        Me.PageSettings.Margins.Bottom = 0.3937008!
        Me.MasterReport = False
        Me.PageSettings.Margins.Left = 0.2362205!
        Me.PageSettings.Margins.Right = 0.2362205!
        Me.PageSettings.Margins.Top = 0.7874016!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 11.1811!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; colo" &
                    "r: Black; font-family: ""ＭＳ ゴシック""; vertical-align: middle; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""MS UI Gothic""; ddo-char-s" &
                    "et: 128", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""MS UI G" &
                    "othic""; ddo-char-set: 128", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ddo-char-set: 128", "Heading3", "Normal"))
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtHiduke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrintDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtService, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtJiritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtShien2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtShien1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKaigo5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKaigo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKaigo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKaigo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKaigo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWoman, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZennenhi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtZennenNinzu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKoseihi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNinzu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt最大ページ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt現在ページ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtJigyosho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgWoman_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgKaigo1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgKaigo2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgKaigo3_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgKaigo4_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgKaigo5_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgShien1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgShien2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgJiritsu_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvg_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgMan_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvg_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgJiritsu_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgShien2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgShien1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgKaigo5_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgKaigo4_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgKaigo3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgKaigo2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgKaigo1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgWoman_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAvgMan_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRatioWoman, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRatioKaigo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRatioKaigo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRatioKaigo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRatioKaigo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRatioKaigo5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRatioShien1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRatioShien2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRatioMan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRatioJiritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSumJiritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSumShien2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSumShien1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSumKaigo5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSumKaigo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSumKaigo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSumKaigo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSumKaigo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSumWoman, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSumMan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSumZennenhi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSumZennenNinzu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSumNinzu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopWoman_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopKaigo1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopKaigo2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopKaigo3_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopKaigo4_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopKaigo5_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopShien1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopShien2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopJiritsu_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTop_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopMan_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTop_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopJiritsu_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopShien2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopShien1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopKaigo5_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopKaigo4_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopKaigo3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopKaigo2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopKaigo1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopWoman_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTopMan_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowWoman_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowKaigo1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowKaigo2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowKaigo3_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowKaigo4_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowKaigo5_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowShien1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowShien2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowJiritsu_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLow_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowMan_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLow_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowJiritsu_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowShien2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowShien1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowKaigo5_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowKaigo4_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowKaigo3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowKaigo2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowKaigo1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowWoman_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLowMan_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
