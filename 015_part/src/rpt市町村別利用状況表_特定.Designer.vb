Partial Public Class rpt市町村別利用状況表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Designer の必要なメソッドです。コード エディターで変更しないでください。
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt市町村別利用状況表_特定))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.TxtHiduke = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line10 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line12 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line13 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line14 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line15 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line16 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line17 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line18 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line19 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.TxtPrintDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtService = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.TxtJiritsu = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtShien2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtShien1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtKaigo5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtKaigo4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtKaigo3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtKaigo2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtKaigo1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtWoman = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtMan = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtZennenhi = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtZennenNinzu = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtKoseihi = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtNinzu = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line24 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line25 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line26 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line27 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line28 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line29 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line30 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line31 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line32 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line33 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line34 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line35 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line36 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line37 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line38 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line39 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line44 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Txt最大ページ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt現在ページ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtJigyosho = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.TxtRatioWoman = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtRatioKaigo1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtRatioKaigo2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtRatioKaigo3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtRatioKaigo4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtRatioKaigo5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtRatioShien1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtRatioShien2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtRatioMan = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtRatioJiritsu = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TxtSumJiritsu = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtSumShien2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtSumShien1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtSumKaigo5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtSumKaigo4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtSumKaigo3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtSumKaigo2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtSumKaigo1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtSumWoman = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtSumMan = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtSumZennenhi = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtSumZennenNinzu = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtSumNinzu = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line45 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line46 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line47 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line48 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line49 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line50 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line51 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line52 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line53 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line54 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line55 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line56 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line57 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line58 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line59 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line60 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line65 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtHiduke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrintDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtService, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtJiritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtShien2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtShien1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKaigo5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKaigo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKaigo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKaigo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKaigo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWoman, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZennenhi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtZennenNinzu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKoseihi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNinzu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt最大ページ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt現在ページ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtJigyosho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRatioWoman, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRatioKaigo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRatioKaigo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRatioKaigo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRatioKaigo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRatioKaigo5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRatioShien1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRatioShien2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRatioMan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRatioJiritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSumJiritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSumShien2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSumShien1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSumKaigo5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSumKaigo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSumKaigo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSumKaigo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSumKaigo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSumWoman, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSumMan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSumZennenhi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSumZennenNinzu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSumNinzu, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label22, Me.Label17, Me.Label16, Me.Label15, Me.Label14, Me.Label13, Me.Label12, Me.Label11, Me.Label10, Me.Label9, Me.Label8, Me.Label7, Me.Label6, Me.Label5, Me.Label4, Me.Label3, Me.Label2, Me.Label1, Me.Shape1, Me.TxtHiduke, Me.Line1, Me.Line2, Me.Line4, Me.Line5, Me.Line6, Me.Line7, Me.Line8, Me.Line9, Me.Line10, Me.Line11, Me.Line12, Me.Line13, Me.Line14, Me.Line15, Me.Line16, Me.Line17, Me.Line18, Me.Line19, Me.Line3, Me.TxtPrintDate, Me.TxtService})
        Me.PageHeader.Height = 1.306157!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label22
        '
        Me.Label22.Height = 0.2362205!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 6.102363!
        Me.Label22.MultiLine = False
        Me.Label22.Name = "Label22"
        Me.Label22.ShrinkToFit = True
        Me.Label22.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to-" &
    "fit: true; ddo-wrap-mode: nowrap"
        Me.Label22.Text = "要介護度別利用人数"
        Me.Label22.Top = 0.8267717!
        Me.Label22.Width = 5.039371!
        '
        'Label17
        '
        Me.Label17.Height = 0.2362205!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 10.51181!
        Me.Label17.MultiLine = False
        Me.Label17.Name = "Label17"
        Me.Label17.ShrinkToFit = True
        Me.Label17.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label17.Text = "自立"
        Me.Label17.Top = 1.062992!
        Me.Label17.Width = 0.6299213!
        '
        'Label16
        '
        Me.Label16.Height = 0.2362205!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 9.88189!
        Me.Label16.MultiLine = False
        Me.Label16.Name = "Label16"
        Me.Label16.ShrinkToFit = True
        Me.Label16.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label16.Text = "要支援２"
        Me.Label16.Top = 1.062992!
        Me.Label16.Width = 0.6299213!
        '
        'Label15
        '
        Me.Label15.Height = 0.2362205!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 9.251968!
        Me.Label15.MultiLine = False
        Me.Label15.Name = "Label15"
        Me.Label15.ShrinkToFit = True
        Me.Label15.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label15.Text = "要支援１"
        Me.Label15.Top = 1.062992!
        Me.Label15.Width = 0.6299213!
        '
        'Label14
        '
        Me.Label14.Height = 0.2362205!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 8.622047!
        Me.Label14.MultiLine = False
        Me.Label14.Name = "Label14"
        Me.Label14.ShrinkToFit = True
        Me.Label14.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label14.Text = "要介護５"
        Me.Label14.Top = 1.062992!
        Me.Label14.Width = 0.6299213!
        '
        'Label13
        '
        Me.Label13.Height = 0.2362205!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 7.992126!
        Me.Label13.MultiLine = False
        Me.Label13.Name = "Label13"
        Me.Label13.ShrinkToFit = True
        Me.Label13.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label13.Text = "要介護４"
        Me.Label13.Top = 1.062992!
        Me.Label13.Width = 0.6299213!
        '
        'Label12
        '
        Me.Label12.Height = 0.2362205!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 7.362205!
        Me.Label12.MultiLine = False
        Me.Label12.Name = "Label12"
        Me.Label12.ShrinkToFit = True
        Me.Label12.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label12.Text = "要介護３"
        Me.Label12.Top = 1.062992!
        Me.Label12.Width = 0.6299213!
        '
        'Label11
        '
        Me.Label11.Height = 0.2362205!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 6.732284!
        Me.Label11.MultiLine = False
        Me.Label11.Name = "Label11"
        Me.Label11.ShrinkToFit = True
        Me.Label11.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label11.Text = "要介護２"
        Me.Label11.Top = 1.062992!
        Me.Label11.Width = 0.6299213!
        '
        'Label10
        '
        Me.Label10.Height = 0.2362205!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 6.102362!
        Me.Label10.MultiLine = False
        Me.Label10.Name = "Label10"
        Me.Label10.ShrinkToFit = True
        Me.Label10.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label10.Text = "要介護１"
        Me.Label10.Top = 1.062992!
        Me.Label10.Width = 0.6299213!
        '
        'Label9
        '
        Me.Label9.Height = 0.2362205!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 4.84252!
        Me.Label9.MultiLine = False
        Me.Label9.Name = "Label9"
        Me.Label9.ShrinkToFit = True
        Me.Label9.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label9.Text = "男女別利用人数"
        Me.Label9.Top = 0.8267717!
        Me.Label9.Width = 1.259842!
        '
        'Label8
        '
        Me.Label8.Height = 0.2362205!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 5.472441!
        Me.Label8.MultiLine = False
        Me.Label8.Name = "Label8"
        Me.Label8.ShrinkToFit = True
        Me.Label8.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label8.Text = "女性"
        Me.Label8.Top = 1.062992!
        Me.Label8.Width = 0.6299213!
        '
        'Label7
        '
        Me.Label7.Height = 0.2362205!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 4.84252!
        Me.Label7.MultiLine = False
        Me.Label7.Name = "Label7"
        Me.Label7.ShrinkToFit = True
        Me.Label7.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label7.Text = "男性"
        Me.Label7.Top = 1.062992!
        Me.Label7.Width = 0.6299213!
        '
        'Label6
        '
        Me.Label6.Height = 0.472441!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.212598!
        Me.Label6.MultiLine = False
        Me.Label6.Name = "Label6"
        Me.Label6.ShrinkToFit = True
        Me.Label6.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label6.Text = "対前年比"
        Me.Label6.Top = 0.8267717!
        Me.Label6.Width = 0.6299213!
        '
        'Label5
        '
        Me.Label5.Height = 0.472441!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 3.582677!
        Me.Label5.MultiLine = False
        Me.Label5.Name = "Label5"
        Me.Label5.ShrinkToFit = True
        Me.Label5.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label5.Text = "前年人数"
        Me.Label5.Top = 0.8267717!
        Me.Label5.Width = 0.6299213!
        '
        'Label4
        '
        Me.Label4.Height = 0.472441!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 2.952756!
        Me.Label4.MultiLine = False
        Me.Label4.Name = "Label4"
        Me.Label4.ShrinkToFit = True
        Me.Label4.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label4.Text = "構成比"
        Me.Label4.Top = 0.8267717!
        Me.Label4.Width = 0.6299213!
        '
        'Label3
        '
        Me.Label3.Height = 0.472441!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 2.322835!
        Me.Label3.MultiLine = False
        Me.Label3.Name = "Label3"
        Me.Label3.ShrinkToFit = True
        Me.Label3.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label3.Text = "利用人数"
        Me.Label3.Top = 0.8267717!
        Me.Label3.Width = 0.6299213!
        '
        'Label2
        '
        Me.Label2.Height = 0.472441!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.03937008!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: #DBDCDC; text-align: center"
        Me.Label2.Text = "市町村"
        Me.Label2.Top = 0.8267717!
        Me.Label2.Width = 2.283465!
        '
        'Label1
        '
        Me.Label1.Height = 0.2559055!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0!
        Me.Label1.MultiLine = False
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-family: ＭＳ ゴシック; font-size: 15.75pt; text-align: center; vertical-align: middl" &
    "e"
        Me.Label1.Text = "市町村別利用状況表"
        Me.Label1.Top = 0.1314961!
        Me.Label1.Width = 11.1811!
        '
        'Shape1
        '
        Me.Shape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Shape1.Height = 0.05905513!
        Me.Shape1.Left = 0!
        Me.Shape1.LineColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(10.0!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0.6692914!
        Me.Shape1.Width = 11.1811!
        '
        'TxtHiduke
        '
        Me.TxtHiduke.Height = 0.1979167!
        Me.TxtHiduke.Left = 8.691733!
        Me.TxtHiduke.Name = "TxtHiduke"
        Me.TxtHiduke.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: right; vertical-align: middle" &
    ""
        Me.TxtHiduke.Text = "平成99年99月99日 現在"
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
        'TxtPrintDate
        '
        Me.TxtPrintDate.DataField = ""
        Me.TxtPrintDate.DistinctField = ""
        Me.TxtPrintDate.Height = 0.1979167!
        Me.TxtPrintDate.Left = 8.691733!
        Me.TxtPrintDate.Name = "TxtPrintDate"
        Me.TxtPrintDate.Style = "color: Black; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: righ"& _ 
    "t; vertical-align: middle"
        Me.TxtPrintDate.SummaryGroup = ""
        Me.TxtPrintDate.Text = Nothing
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
        Me.TxtJiritsu.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo" &
    "-shrink-to-fit: true; ddo-wrap-mode: nowrap"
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
        Me.TxtShien2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo" &
    "-shrink-to-fit: true; ddo-wrap-mode: nowrap"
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
        Me.TxtShien1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo" &
    "-shrink-to-fit: true; ddo-wrap-mode: nowrap"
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
        Me.TxtKaigo5.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo" &
    "-shrink-to-fit: true; ddo-wrap-mode: nowrap"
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
        Me.TxtKaigo4.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo" &
    "-shrink-to-fit: true; ddo-wrap-mode: nowrap"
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
        Me.TxtKaigo3.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo" &
    "-shrink-to-fit: true; ddo-wrap-mode: nowrap"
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
        Me.TxtKaigo2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo" &
    "-shrink-to-fit: true; ddo-wrap-mode: nowrap"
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
        Me.TxtKaigo1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo" &
    "-shrink-to-fit: true; ddo-wrap-mode: nowrap"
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
        Me.TxtWoman.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo" &
    "-shrink-to-fit: true; ddo-wrap-mode: nowrap"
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
        Me.TxtMan.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo" &
    "-shrink-to-fit: true; ddo-wrap-mode: nowrap"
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
        Me.TxtZennenhi.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo" &
    "-shrink-to-fit: true; ddo-wrap-mode: nowrap"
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
        Me.TxtZennenNinzu.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo" &
    "-shrink-to-fit: true; ddo-wrap-mode: nowrap"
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
        Me.TxtKoseihi.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo" &
    "-shrink-to-fit: true; ddo-wrap-mode: nowrap"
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
        Me.TxtNinzu.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo" &
    "-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtNinzu.SummaryGroup = ""
        Me.TxtNinzu.Text = Nothing
        Me.TxtNinzu.Top = 0.0!
        Me.TxtNinzu.Width = 0.6299213!
        '
        'TxtName
        '
        Me.TxtName.DataField = "保険者名"
        Me.TxtName.DistinctField = ""
        Me.TxtName.Height = 0.2362205!
        Me.TxtName.Left = 0.03937008!
        Me.TxtName.MultiLine = False
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtName.ShrinkToFit = True
        Me.TxtName.Style = "color: Black; vertical-align: middle; white-space: nowrap; ddo-shrink-to-fit: true; " &
    "ddo-wrap-mode: nowrap"
        Me.TxtName.SummaryGroup = ""
        Me.TxtName.Text = "市町村名"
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
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Shape2, Me.Txt最大ページ, Me.Txt現在ページ, Me.TextBox13, Me.TxtJigyosho, Me.Label20})
        Me.PageFooter.Height = 0.3937008!
        Me.PageFooter.Name = "PageFooter"
        '
        'Shape2
        '
        Me.Shape2.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Shape2.Height = 0.01968504!
        Me.Shape2.Left = 0!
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
        Me.Txt最大ページ.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: middl" &
    "e"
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
        Me.Txt現在ページ.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: right; vertical-align: middle" &
    "; ddo-char-set: 128"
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
        Me.TextBox13.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: mid" &
    "dle"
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
        Me.TxtJigyosho.Style = "color: Black; vertical-align: middle; white-space: nowrap; ddo-shrink-to-fit: true; " &
    "ddo-wrap-mode: nowrap"
        Me.TxtJigyosho.SummaryGroup = ""
        Me.TxtJigyosho.Text = "事業所名"
        Me.TxtJigyosho.Top = 0.1082677!
        Me.TxtJigyosho.Width = 4.84252!
        '
        'Label20
        '
        Me.Label20.Height = 0.1979167!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 9.251969!
        Me.Label20.Name = "Label20"
        Me.Label20.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.Label20.Style = "text-align: right"
        Me.Label20.Text = "市町村別利用状況表"
        Me.Label20.Top = 0.1082677!
        Me.Label20.Width = 1.929133!
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Height = 0.0!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TxtRatioWoman, Me.TxtRatioKaigo1, Me.TxtRatioKaigo2, Me.TxtRatioKaigo3, Me.TxtRatioKaigo4, Me.TxtRatioKaigo5, Me.TxtRatioShien1, Me.TxtRatioShien2, Me.TxtRatioMan, Me.TxtRatioJiritsu, Me.Label19, Me.Label18, Me.TxtSumJiritsu, Me.TxtSumShien2, Me.TxtSumShien1, Me.TxtSumKaigo5, Me.TxtSumKaigo4, Me.TxtSumKaigo3, Me.TxtSumKaigo2, Me.TxtSumKaigo1, Me.TxtSumWoman, Me.TxtSumMan, Me.TxtSumZennenhi, Me.TxtSumZennenNinzu, Me.TxtSumNinzu, Me.Line45, Me.Line46, Me.Line47, Me.Line48, Me.Line49, Me.Line50, Me.Line51, Me.Line52, Me.Line53, Me.Line54, Me.Line55, Me.Line56, Me.Line57, Me.Line58, Me.Line59, Me.Line60, Me.Line65, Me.Line20})
        Me.ReportFooter1.Height = 0.472441!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'TxtRatioWoman
        '
        Me.TxtRatioWoman.DataField = ""
        Me.TxtRatioWoman.DistinctField = ""
        Me.TxtRatioWoman.Height = 0.2362205!
        Me.TxtRatioWoman.Left = 5.472441!
        Me.TxtRatioWoman.MultiLine = False
        Me.TxtRatioWoman.Name = "TxtRatioWoman"
        Me.TxtRatioWoman.OutputFormat = resources.GetString("TxtRatioWoman.OutputFormat")
        Me.TxtRatioWoman.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioWoman.ShrinkToFit = True
        Me.TxtRatioWoman.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioWoman.SummaryGroup = ""
        Me.TxtRatioWoman.Text = Nothing
        Me.TxtRatioWoman.Top = 0.2362205!
        Me.TxtRatioWoman.Width = 0.6299213!
        '
        'TxtRatioKaigo1
        '
        Me.TxtRatioKaigo1.DataField = ""
        Me.TxtRatioKaigo1.DistinctField = ""
        Me.TxtRatioKaigo1.Height = 0.2362205!
        Me.TxtRatioKaigo1.Left = 6.102363!
        Me.TxtRatioKaigo1.MultiLine = False
        Me.TxtRatioKaigo1.Name = "TxtRatioKaigo1"
        Me.TxtRatioKaigo1.OutputFormat = resources.GetString("TxtRatioKaigo1.OutputFormat")
        Me.TxtRatioKaigo1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioKaigo1.ShrinkToFit = True
        Me.TxtRatioKaigo1.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioKaigo1.SummaryGroup = ""
        Me.TxtRatioKaigo1.Text = Nothing
        Me.TxtRatioKaigo1.Top = 0.2362205!
        Me.TxtRatioKaigo1.Width = 0.6299213!
        '
        'TxtRatioKaigo2
        '
        Me.TxtRatioKaigo2.DataField = ""
        Me.TxtRatioKaigo2.DistinctField = ""
        Me.TxtRatioKaigo2.Height = 0.2362205!
        Me.TxtRatioKaigo2.Left = 6.732284!
        Me.TxtRatioKaigo2.MultiLine = False
        Me.TxtRatioKaigo2.Name = "TxtRatioKaigo2"
        Me.TxtRatioKaigo2.OutputFormat = resources.GetString("TxtRatioKaigo2.OutputFormat")
        Me.TxtRatioKaigo2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioKaigo2.ShrinkToFit = True
        Me.TxtRatioKaigo2.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioKaigo2.SummaryGroup = ""
        Me.TxtRatioKaigo2.Text = Nothing
        Me.TxtRatioKaigo2.Top = 0.2362205!
        Me.TxtRatioKaigo2.Width = 0.6299213!
        '
        'TxtRatioKaigo3
        '
        Me.TxtRatioKaigo3.DataField = ""
        Me.TxtRatioKaigo3.DistinctField = ""
        Me.TxtRatioKaigo3.Height = 0.2362205!
        Me.TxtRatioKaigo3.Left = 7.362208!
        Me.TxtRatioKaigo3.MultiLine = False
        Me.TxtRatioKaigo3.Name = "TxtRatioKaigo3"
        Me.TxtRatioKaigo3.OutputFormat = resources.GetString("TxtRatioKaigo3.OutputFormat")
        Me.TxtRatioKaigo3.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioKaigo3.ShrinkToFit = True
        Me.TxtRatioKaigo3.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioKaigo3.SummaryGroup = ""
        Me.TxtRatioKaigo3.Text = Nothing
        Me.TxtRatioKaigo3.Top = 0.2362205!
        Me.TxtRatioKaigo3.Width = 0.6299213!
        '
        'TxtRatioKaigo4
        '
        Me.TxtRatioKaigo4.DataField = ""
        Me.TxtRatioKaigo4.DistinctField = ""
        Me.TxtRatioKaigo4.Height = 0.2362205!
        Me.TxtRatioKaigo4.Left = 7.992126!
        Me.TxtRatioKaigo4.MultiLine = False
        Me.TxtRatioKaigo4.Name = "TxtRatioKaigo4"
        Me.TxtRatioKaigo4.OutputFormat = resources.GetString("TxtRatioKaigo4.OutputFormat")
        Me.TxtRatioKaigo4.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioKaigo4.ShrinkToFit = True
        Me.TxtRatioKaigo4.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioKaigo4.SummaryGroup = ""
        Me.TxtRatioKaigo4.Text = Nothing
        Me.TxtRatioKaigo4.Top = 0.2362205!
        Me.TxtRatioKaigo4.Width = 0.6299213!
        '
        'TxtRatioKaigo5
        '
        Me.TxtRatioKaigo5.DataField = ""
        Me.TxtRatioKaigo5.DistinctField = ""
        Me.TxtRatioKaigo5.Height = 0.2362205!
        Me.TxtRatioKaigo5.Left = 8.622048!
        Me.TxtRatioKaigo5.MultiLine = False
        Me.TxtRatioKaigo5.Name = "TxtRatioKaigo5"
        Me.TxtRatioKaigo5.OutputFormat = resources.GetString("TxtRatioKaigo5.OutputFormat")
        Me.TxtRatioKaigo5.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioKaigo5.ShrinkToFit = True
        Me.TxtRatioKaigo5.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioKaigo5.SummaryGroup = ""
        Me.TxtRatioKaigo5.Text = Nothing
        Me.TxtRatioKaigo5.Top = 0.2362205!
        Me.TxtRatioKaigo5.Width = 0.6299213!
        '
        'TxtRatioShien1
        '
        Me.TxtRatioShien1.DataField = ""
        Me.TxtRatioShien1.DistinctField = ""
        Me.TxtRatioShien1.Height = 0.2362205!
        Me.TxtRatioShien1.Left = 9.251966!
        Me.TxtRatioShien1.MultiLine = False
        Me.TxtRatioShien1.Name = "TxtRatioShien1"
        Me.TxtRatioShien1.OutputFormat = resources.GetString("TxtRatioShien1.OutputFormat")
        Me.TxtRatioShien1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioShien1.ShrinkToFit = True
        Me.TxtRatioShien1.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioShien1.SummaryGroup = ""
        Me.TxtRatioShien1.Text = Nothing
        Me.TxtRatioShien1.Top = 0.2362205!
        Me.TxtRatioShien1.Width = 0.6299213!
        '
        'TxtRatioShien2
        '
        Me.TxtRatioShien2.DataField = ""
        Me.TxtRatioShien2.DistinctField = ""
        Me.TxtRatioShien2.Height = 0.2362205!
        Me.TxtRatioShien2.Left = 9.881888!
        Me.TxtRatioShien2.MultiLine = False
        Me.TxtRatioShien2.Name = "TxtRatioShien2"
        Me.TxtRatioShien2.OutputFormat = resources.GetString("TxtRatioShien2.OutputFormat")
        Me.TxtRatioShien2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioShien2.ShrinkToFit = True
        Me.TxtRatioShien2.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioShien2.SummaryGroup = ""
        Me.TxtRatioShien2.Text = Nothing
        Me.TxtRatioShien2.Top = 0.2362205!
        Me.TxtRatioShien2.Width = 0.6299213!
        '
        'TxtRatioMan
        '
        Me.TxtRatioMan.DataField = ""
        Me.TxtRatioMan.DistinctField = ""
        Me.TxtRatioMan.Height = 0.2362205!
        Me.TxtRatioMan.Left = 4.842521!
        Me.TxtRatioMan.MultiLine = False
        Me.TxtRatioMan.Name = "TxtRatioMan"
        Me.TxtRatioMan.OutputFormat = resources.GetString("TxtRatioMan.OutputFormat")
        Me.TxtRatioMan.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioMan.ShrinkToFit = True
        Me.TxtRatioMan.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioMan.SummaryGroup = ""
        Me.TxtRatioMan.Text = Nothing
        Me.TxtRatioMan.Top = 0.2362205!
        Me.TxtRatioMan.Width = 0.6299213!
        '
        'TxtRatioJiritsu
        '
        Me.TxtRatioJiritsu.DataField = ""
        Me.TxtRatioJiritsu.DistinctField = ""
        Me.TxtRatioJiritsu.Height = 0.2362205!
        Me.TxtRatioJiritsu.Left = 10.51181!
        Me.TxtRatioJiritsu.MultiLine = False
        Me.TxtRatioJiritsu.Name = "TxtRatioJiritsu"
        Me.TxtRatioJiritsu.OutputFormat = resources.GetString("TxtRatioJiritsu.OutputFormat")
        Me.TxtRatioJiritsu.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtRatioJiritsu.ShrinkToFit = True
        Me.TxtRatioJiritsu.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtRatioJiritsu.SummaryGroup = ""
        Me.TxtRatioJiritsu.Text = Nothing
        Me.TxtRatioJiritsu.Top = 0.2362205!
        Me.TxtRatioJiritsu.Width = 0.6299213!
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
        Me.Label19.Width = 2.283465!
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
        Me.Label18.Top = 0.0!
        Me.Label18.Width = 2.283465!
        '
        'TxtSumJiritsu
        '
        Me.TxtSumJiritsu.DataField = "自立人数"
        Me.TxtSumJiritsu.DistinctField = ""
        Me.TxtSumJiritsu.Height = 0.2362205!
        Me.TxtSumJiritsu.Left = 10.51181!
        Me.TxtSumJiritsu.MultiLine = False
        Me.TxtSumJiritsu.Name = "TxtSumJiritsu"
        Me.TxtSumJiritsu.OutputFormat = resources.GetString("TxtSumJiritsu.OutputFormat")
        Me.TxtSumJiritsu.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumJiritsu.ShrinkToFit = True
        Me.TxtSumJiritsu.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumJiritsu.SummaryGroup = ""
        Me.TxtSumJiritsu.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumJiritsu.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumJiritsu.Text = Nothing
        Me.TxtSumJiritsu.Top = 0.0!
        Me.TxtSumJiritsu.Width = 0.6299213!
        '
        'TxtSumShien2
        '
        Me.TxtSumShien2.DataField = "要支援２人数"
        Me.TxtSumShien2.DistinctField = ""
        Me.TxtSumShien2.Height = 0.2362205!
        Me.TxtSumShien2.Left = 9.88189!
        Me.TxtSumShien2.MultiLine = False
        Me.TxtSumShien2.Name = "TxtSumShien2"
        Me.TxtSumShien2.OutputFormat = resources.GetString("TxtSumShien2.OutputFormat")
        Me.TxtSumShien2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumShien2.ShrinkToFit = True
        Me.TxtSumShien2.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumShien2.SummaryGroup = ""
        Me.TxtSumShien2.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumShien2.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumShien2.Text = Nothing
        Me.TxtSumShien2.Top = 0.0!
        Me.TxtSumShien2.Width = 0.6299213!
        '
        'TxtSumShien1
        '
        Me.TxtSumShien1.DataField = "要支援１人数"
        Me.TxtSumShien1.DistinctField = ""
        Me.TxtSumShien1.Height = 0.2362205!
        Me.TxtSumShien1.Left = 9.251968!
        Me.TxtSumShien1.MultiLine = False
        Me.TxtSumShien1.Name = "TxtSumShien1"
        Me.TxtSumShien1.OutputFormat = resources.GetString("TxtSumShien1.OutputFormat")
        Me.TxtSumShien1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumShien1.ShrinkToFit = True
        Me.TxtSumShien1.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumShien1.SummaryGroup = ""
        Me.TxtSumShien1.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumShien1.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumShien1.Text = Nothing
        Me.TxtSumShien1.Top = 0.0!
        Me.TxtSumShien1.Width = 0.6299213!
        '
        'TxtSumKaigo5
        '
        Me.TxtSumKaigo5.DataField = "要介護５人数"
        Me.TxtSumKaigo5.DistinctField = ""
        Me.TxtSumKaigo5.Height = 0.2362205!
        Me.TxtSumKaigo5.Left = 8.622047!
        Me.TxtSumKaigo5.MultiLine = False
        Me.TxtSumKaigo5.Name = "TxtSumKaigo5"
        Me.TxtSumKaigo5.OutputFormat = resources.GetString("TxtSumKaigo5.OutputFormat")
        Me.TxtSumKaigo5.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumKaigo5.ShrinkToFit = True
        Me.TxtSumKaigo5.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumKaigo5.SummaryGroup = ""
        Me.TxtSumKaigo5.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumKaigo5.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumKaigo5.Text = Nothing
        Me.TxtSumKaigo5.Top = 0.0!
        Me.TxtSumKaigo5.Width = 0.6299213!
        '
        'TxtSumKaigo4
        '
        Me.TxtSumKaigo4.DataField = "要介護４人数"
        Me.TxtSumKaigo4.DistinctField = ""
        Me.TxtSumKaigo4.Height = 0.2362205!
        Me.TxtSumKaigo4.Left = 7.992126!
        Me.TxtSumKaigo4.MultiLine = False
        Me.TxtSumKaigo4.Name = "TxtSumKaigo4"
        Me.TxtSumKaigo4.OutputFormat = resources.GetString("TxtSumKaigo4.OutputFormat")
        Me.TxtSumKaigo4.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumKaigo4.ShrinkToFit = True
        Me.TxtSumKaigo4.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumKaigo4.SummaryGroup = ""
        Me.TxtSumKaigo4.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumKaigo4.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumKaigo4.Text = Nothing
        Me.TxtSumKaigo4.Top = 0.0!
        Me.TxtSumKaigo4.Width = 0.6299213!
        '
        'TxtSumKaigo3
        '
        Me.TxtSumKaigo3.DataField = "要介護３人数"
        Me.TxtSumKaigo3.DistinctField = ""
        Me.TxtSumKaigo3.Height = 0.2362205!
        Me.TxtSumKaigo3.Left = 7.362205!
        Me.TxtSumKaigo3.MultiLine = False
        Me.TxtSumKaigo3.Name = "TxtSumKaigo3"
        Me.TxtSumKaigo3.OutputFormat = resources.GetString("TxtSumKaigo3.OutputFormat")
        Me.TxtSumKaigo3.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumKaigo3.ShrinkToFit = True
        Me.TxtSumKaigo3.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumKaigo3.SummaryGroup = ""
        Me.TxtSumKaigo3.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumKaigo3.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumKaigo3.Text = Nothing
        Me.TxtSumKaigo3.Top = 0.0!
        Me.TxtSumKaigo3.Width = 0.6299213!
        '
        'TxtSumKaigo2
        '
        Me.TxtSumKaigo2.DataField = "要介護２人数"
        Me.TxtSumKaigo2.DistinctField = ""
        Me.TxtSumKaigo2.Height = 0.2362205!
        Me.TxtSumKaigo2.Left = 6.732284!
        Me.TxtSumKaigo2.MultiLine = False
        Me.TxtSumKaigo2.Name = "TxtSumKaigo2"
        Me.TxtSumKaigo2.OutputFormat = resources.GetString("TxtSumKaigo2.OutputFormat")
        Me.TxtSumKaigo2.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumKaigo2.ShrinkToFit = True
        Me.TxtSumKaigo2.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumKaigo2.SummaryGroup = ""
        Me.TxtSumKaigo2.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumKaigo2.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumKaigo2.Text = Nothing
        Me.TxtSumKaigo2.Top = 0.0!
        Me.TxtSumKaigo2.Width = 0.6299213!
        '
        'TxtSumKaigo1
        '
        Me.TxtSumKaigo1.DataField = "要介護１人数"
        Me.TxtSumKaigo1.DistinctField = ""
        Me.TxtSumKaigo1.Height = 0.2362205!
        Me.TxtSumKaigo1.Left = 6.102362!
        Me.TxtSumKaigo1.MultiLine = False
        Me.TxtSumKaigo1.Name = "TxtSumKaigo1"
        Me.TxtSumKaigo1.OutputFormat = resources.GetString("TxtSumKaigo1.OutputFormat")
        Me.TxtSumKaigo1.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumKaigo1.ShrinkToFit = True
        Me.TxtSumKaigo1.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumKaigo1.SummaryGroup = ""
        Me.TxtSumKaigo1.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumKaigo1.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumKaigo1.Text = Nothing
        Me.TxtSumKaigo1.Top = 0.0!
        Me.TxtSumKaigo1.Width = 0.6299213!
        '
        'TxtSumWoman
        '
        Me.TxtSumWoman.DataField = "女性人数"
        Me.TxtSumWoman.DistinctField = ""
        Me.TxtSumWoman.Height = 0.2362205!
        Me.TxtSumWoman.Left = 5.472441!
        Me.TxtSumWoman.MultiLine = False
        Me.TxtSumWoman.Name = "TxtSumWoman"
        Me.TxtSumWoman.OutputFormat = resources.GetString("TxtSumWoman.OutputFormat")
        Me.TxtSumWoman.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumWoman.ShrinkToFit = True
        Me.TxtSumWoman.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumWoman.SummaryGroup = ""
        Me.TxtSumWoman.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumWoman.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumWoman.Text = Nothing
        Me.TxtSumWoman.Top = 0.0!
        Me.TxtSumWoman.Width = 0.6299213!
        '
        'TxtSumMan
        '
        Me.TxtSumMan.DataField = "男性人数"
        Me.TxtSumMan.DistinctField = ""
        Me.TxtSumMan.Height = 0.2362205!
        Me.TxtSumMan.Left = 4.84252!
        Me.TxtSumMan.MultiLine = False
        Me.TxtSumMan.Name = "TxtSumMan"
        Me.TxtSumMan.OutputFormat = resources.GetString("TxtSumMan.OutputFormat")
        Me.TxtSumMan.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumMan.ShrinkToFit = True
        Me.TxtSumMan.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumMan.SummaryGroup = ""
        Me.TxtSumMan.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumMan.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumMan.Text = Nothing
        Me.TxtSumMan.Top = 0.0!
        Me.TxtSumMan.Width = 0.6299213!
        '
        'TxtSumZennenhi
        '
        Me.TxtSumZennenhi.DataField = ""
        Me.TxtSumZennenhi.DistinctField = ""
        Me.TxtSumZennenhi.Height = 0.2362205!
        Me.TxtSumZennenhi.Left = 4.212599!
        Me.TxtSumZennenhi.MultiLine = False
        Me.TxtSumZennenhi.Name = "TxtSumZennenhi"
        Me.TxtSumZennenhi.OutputFormat = resources.GetString("TxtSumZennenhi.OutputFormat")
        Me.TxtSumZennenhi.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumZennenhi.ShrinkToFit = True
        Me.TxtSumZennenhi.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumZennenhi.SummaryGroup = ""
        Me.TxtSumZennenhi.Text = Nothing
        Me.TxtSumZennenhi.Top = 0.0!
        Me.TxtSumZennenhi.Width = 0.6299213!
        '
        'TxtSumZennenNinzu
        '
        Me.TxtSumZennenNinzu.DataField = "前年人数"
        Me.TxtSumZennenNinzu.DistinctField = ""
        Me.TxtSumZennenNinzu.Height = 0.2362205!
        Me.TxtSumZennenNinzu.Left = 3.582677!
        Me.TxtSumZennenNinzu.MultiLine = False
        Me.TxtSumZennenNinzu.Name = "TxtSumZennenNinzu"
        Me.TxtSumZennenNinzu.OutputFormat = resources.GetString("TxtSumZennenNinzu.OutputFormat")
        Me.TxtSumZennenNinzu.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumZennenNinzu.ShrinkToFit = True
        Me.TxtSumZennenNinzu.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumZennenNinzu.SummaryGroup = ""
        Me.TxtSumZennenNinzu.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumZennenNinzu.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumZennenNinzu.Text = Nothing
        Me.TxtSumZennenNinzu.Top = 0.0!
        Me.TxtSumZennenNinzu.Width = 0.6299213!
        '
        'TxtSumNinzu
        '
        Me.TxtSumNinzu.DataField = "利用人数"
        Me.TxtSumNinzu.DistinctField = ""
        Me.TxtSumNinzu.Height = 0.2362205!
        Me.TxtSumNinzu.Left = 2.322835!
        Me.TxtSumNinzu.MultiLine = False
        Me.TxtSumNinzu.Name = "TxtSumNinzu"
        Me.TxtSumNinzu.OutputFormat = resources.GetString("TxtSumNinzu.OutputFormat")
        Me.TxtSumNinzu.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtSumNinzu.ShrinkToFit = True
        Me.TxtSumNinzu.Style = "color: Black; text-align: right; text-justify: auto; vertical-align: middle; white" &
    "-space: nowrap; ddo-shrink-to-fit: true; ddo-wrap-mode: nowrap"
        Me.TxtSumNinzu.SummaryGroup = ""
        Me.TxtSumNinzu.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TxtSumNinzu.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
        Me.TxtSumNinzu.Text = Nothing
        Me.TxtSumNinzu.Top = 0.0!
        Me.TxtSumNinzu.Width = 0.6299213!
        '
        'Line45
        '
        Me.Line45.Height = 0.0!
        Me.Line45.Left = 0.03937006!
        Me.Line45.LineWeight = 1.0!
        Me.Line45.Name = "Line45"
        Me.Line45.Top = 0.2362205!
        Me.Line45.Width = 11.10236!
        Me.Line45.X1 = 0.03937006!
        Me.Line45.X2 = 11.14173!
        Me.Line45.Y1 = 0.2362205!
        Me.Line45.Y2 = 0.2362205!
        '
        'Line46
        '
        Me.Line46.Height = 0.472441!
        Me.Line46.Left = 0.03937006!
        Me.Line46.LineWeight = 1.0!
        Me.Line46.Name = "Line46"
        Me.Line46.Top = 0.0!
        Me.Line46.Width = 0.0!
        Me.Line46.X1 = 0.03937006!
        Me.Line46.X2 = 0.03937006!
        Me.Line46.Y1 = 0.0!
        Me.Line46.Y2 = 0.472441!
        '
        'Line47
        '
        Me.Line47.Height = 0.472441!
        Me.Line47.Left = 2.322835!
        Me.Line47.LineWeight = 1.0!
        Me.Line47.Name = "Line47"
        Me.Line47.Top = 0.0!
        Me.Line47.Width = 0.0!
        Me.Line47.X1 = 2.322835!
        Me.Line47.X2 = 2.322835!
        Me.Line47.Y1 = 0.0!
        Me.Line47.Y2 = 0.472441!
        '
        'Line48
        '
        Me.Line48.Height = 0.472441!
        Me.Line48.Left = 2.952756!
        Me.Line48.LineWeight = 1.0!
        Me.Line48.Name = "Line48"
        Me.Line48.Top = 0.0!
        Me.Line48.Width = 0.0!
        Me.Line48.X1 = 2.952756!
        Me.Line48.X2 = 2.952756!
        Me.Line48.Y1 = 0.0!
        Me.Line48.Y2 = 0.472441!
        '
        'Line49
        '
        Me.Line49.Height = 0.472441!
        Me.Line49.Left = 3.582677!
        Me.Line49.LineWeight = 1.0!
        Me.Line49.Name = "Line49"
        Me.Line49.Top = 0.0!
        Me.Line49.Width = 0.0!
        Me.Line49.X1 = 3.582677!
        Me.Line49.X2 = 3.582677!
        Me.Line49.Y1 = 0.0!
        Me.Line49.Y2 = 0.472441!
        '
        'Line50
        '
        Me.Line50.Height = 0.472441!
        Me.Line50.Left = 4.212598!
        Me.Line50.LineWeight = 1.0!
        Me.Line50.Name = "Line50"
        Me.Line50.Top = 0.0!
        Me.Line50.Width = 0.0!
        Me.Line50.X1 = 4.212598!
        Me.Line50.X2 = 4.212598!
        Me.Line50.Y1 = 0.0!
        Me.Line50.Y2 = 0.472441!
        '
        'Line51
        '
        Me.Line51.Height = 0.472441!
        Me.Line51.Left = 4.84252!
        Me.Line51.LineWeight = 1.0!
        Me.Line51.Name = "Line51"
        Me.Line51.Top = 0.0!
        Me.Line51.Width = 0.0!
        Me.Line51.X1 = 4.84252!
        Me.Line51.X2 = 4.84252!
        Me.Line51.Y1 = 0.0!
        Me.Line51.Y2 = 0.472441!
        '
        'Line52
        '
        Me.Line52.Height = 0.472441!
        Me.Line52.Left = 5.472441!
        Me.Line52.LineWeight = 1.0!
        Me.Line52.Name = "Line52"
        Me.Line52.Top = 0.0!
        Me.Line52.Width = 0.0!
        Me.Line52.X1 = 5.472441!
        Me.Line52.X2 = 5.472441!
        Me.Line52.Y1 = 0.0!
        Me.Line52.Y2 = 0.472441!
        '
        'Line53
        '
        Me.Line53.Height = 0.472441!
        Me.Line53.Left = 6.102362!
        Me.Line53.LineWeight = 1.0!
        Me.Line53.Name = "Line53"
        Me.Line53.Top = 0.0!
        Me.Line53.Width = 0.0!
        Me.Line53.X1 = 6.102362!
        Me.Line53.X2 = 6.102362!
        Me.Line53.Y1 = 0.0!
        Me.Line53.Y2 = 0.472441!
        '
        'Line54
        '
        Me.Line54.Height = 0.472441!
        Me.Line54.Left = 6.732284!
        Me.Line54.LineWeight = 1.0!
        Me.Line54.Name = "Line54"
        Me.Line54.Top = 0.0!
        Me.Line54.Width = 0.0!
        Me.Line54.X1 = 6.732284!
        Me.Line54.X2 = 6.732284!
        Me.Line54.Y1 = 0.0!
        Me.Line54.Y2 = 0.472441!
        '
        'Line55
        '
        Me.Line55.Height = 0.472441!
        Me.Line55.Left = 7.362205!
        Me.Line55.LineWeight = 1.0!
        Me.Line55.Name = "Line55"
        Me.Line55.Top = 0.0!
        Me.Line55.Width = 0.0!
        Me.Line55.X1 = 7.362205!
        Me.Line55.X2 = 7.362205!
        Me.Line55.Y1 = 0.0!
        Me.Line55.Y2 = 0.472441!
        '
        'Line56
        '
        Me.Line56.Height = 0.472441!
        Me.Line56.Left = 7.992126!
        Me.Line56.LineWeight = 1.0!
        Me.Line56.Name = "Line56"
        Me.Line56.Top = 0.0!
        Me.Line56.Width = 0.0!
        Me.Line56.X1 = 7.992126!
        Me.Line56.X2 = 7.992126!
        Me.Line56.Y1 = 0.0!
        Me.Line56.Y2 = 0.472441!
        '
        'Line57
        '
        Me.Line57.Height = 0.472441!
        Me.Line57.Left = 8.622047!
        Me.Line57.LineWeight = 1.0!
        Me.Line57.Name = "Line57"
        Me.Line57.Top = 0.0!
        Me.Line57.Width = 0.0!
        Me.Line57.X1 = 8.622047!
        Me.Line57.X2 = 8.622047!
        Me.Line57.Y1 = 0.0!
        Me.Line57.Y2 = 0.472441!
        '
        'Line58
        '
        Me.Line58.Height = 0.472441!
        Me.Line58.Left = 9.251968!
        Me.Line58.LineWeight = 1.0!
        Me.Line58.Name = "Line58"
        Me.Line58.Top = 0.0!
        Me.Line58.Width = 0.0!
        Me.Line58.X1 = 9.251968!
        Me.Line58.X2 = 9.251968!
        Me.Line58.Y1 = 0.0!
        Me.Line58.Y2 = 0.472441!
        '
        'Line59
        '
        Me.Line59.Height = 0.472441!
        Me.Line59.Left = 9.88189!
        Me.Line59.LineWeight = 1.0!
        Me.Line59.Name = "Line59"
        Me.Line59.Top = 0.0!
        Me.Line59.Width = 0.0!
        Me.Line59.X1 = 9.88189!
        Me.Line59.X2 = 9.88189!
        Me.Line59.Y1 = 0.0!
        Me.Line59.Y2 = 0.472441!
        '
        'Line60
        '
        Me.Line60.Height = 0.472441!
        Me.Line60.Left = 10.51181!
        Me.Line60.LineWeight = 1.0!
        Me.Line60.Name = "Line60"
        Me.Line60.Top = 0.0!
        Me.Line60.Width = 0.0!
        Me.Line60.X1 = 10.51181!
        Me.Line60.X2 = 10.51181!
        Me.Line60.Y1 = 0.0!
        Me.Line60.Y2 = 0.472441!
        '
        'Line65
        '
        Me.Line65.Height = 0.472441!
        Me.Line65.Left = 11.14174!
        Me.Line65.LineWeight = 1.0!
        Me.Line65.Name = "Line65"
        Me.Line65.Top = 0.0!
        Me.Line65.Width = 0.0!
        Me.Line65.X1 = 11.14174!
        Me.Line65.X2 = 11.14174!
        Me.Line65.Y1 = 0.0!
        Me.Line65.Y2 = 0.472441!
        '
        'Line20
        '
        Me.Line20.Height = 0.0!
        Me.Line20.Left = 0.03937008!
        Me.Line20.LineWeight = 1.0!
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 0.472441!
        Me.Line20.Width = 11.10236!
        Me.Line20.X1 = 0.03937008!
        Me.Line20.X2 = 11.14173!
        Me.Line20.Y1 = 0.472441!
        Me.Line20.Y2 = 0.472441!
        '
        'rpt市町村別利用状況表_特定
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; c" &
            "olor: Black; font-family: ""ＭＳ ゴシック""; vertical-align: middle; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""MS UI Gothic""; ddo-char-set: 12" &
            "8", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""MS UI Gothic"";" &
            " ddo-char-set: 128", "Heading2", "Normal"))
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

    End Sub

End Class
