Partial Public Class rpt年齢階層別利用状況表
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは Active Reports デザイナで必要です。
    'Active Reports デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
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
        Me.TxtPrintDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtService = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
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
        Me.Line44 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Txt最大ページ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt現在ページ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtJigyosho = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label63 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.TxtAvgWoman_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvgKaigo1_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvgKaigo2_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvgKaigo3_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvgKaigo4_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvgKaigo5_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvgShien1_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvgShien2_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvg_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvgMan_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvg_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvgShien2_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvgShien1_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvgKaigo5_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvgKaigo4_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvgKaigo3_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvgKaigo2_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvgKaigo1_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvgWoman_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtAvgMan_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TxtRatioWoman = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtRatioKaigo1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtRatioKaigo2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtRatioKaigo3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtRatioKaigo4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtRatioKaigo5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtRatioShien1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtRatioShien2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtRatioMan = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        Me.Line65 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line21 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line22 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line23 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line40 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line41 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line42 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line43 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line61 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line62 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line63 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line64 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line66 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line67 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line68 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line69 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line70 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.TxtTopWoman_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTopKaigo1_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTopKaigo2_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTopKaigo3_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTopKaigo4_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTopKaigo5_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTopShien1_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTopShien2_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTop_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTopMan_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTop_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTopShien2_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTopShien1_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTopKaigo5_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTopKaigo4_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTopKaigo3_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTopKaigo2_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTopKaigo1_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTopWoman_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtTopMan_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label39 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label40 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label41 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label42 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label43 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label44 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label45 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label46 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label47 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label48 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line73 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line74 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line75 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line76 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line77 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line78 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line79 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line80 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line81 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line82 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line83 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line84 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line85 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line86 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line87 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line72 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.TxtLowWoman_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLowKaigo1_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLowKaigo2_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLowKaigo3_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLowKaigo4_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLowKaigo5_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLowShien1_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLowShien2_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLow_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLowMan_2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLow_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLowShien2_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLowShien1_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLowKaigo5_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLowKaigo4_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLowKaigo3_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLowKaigo2_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLowKaigo1_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLowWoman_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtLowMan_1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label49 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label50 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label51 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label53 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label54 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label55 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label56 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label57 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label58 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label59 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label60 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label61 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label62 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line90 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line91 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line92 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line93 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line94 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line95 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line96 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line97 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line98 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line99 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line100 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line101 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line102 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line103 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line104 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line89 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvgWoman_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvgKaigo1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvgKaigo2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvgKaigo3_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvgKaigo4_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvgKaigo5_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvgShien1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvgShien2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvg_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvgMan_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvg_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvgShien2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvgShien1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvgKaigo5_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvgKaigo4_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvgKaigo3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvgKaigo2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvgKaigo1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvgWoman_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAvgMan_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.TxtTopWoman_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTopKaigo1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTopKaigo2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTopKaigo3_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTopKaigo4_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTopKaigo5_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTopShien1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTopShien2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTop_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTopMan_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTop_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTopShien2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTopShien1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTopKaigo5_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTopKaigo4_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTopKaigo3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTopKaigo2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTopKaigo1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTopWoman_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTopMan_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLowWoman_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLowKaigo1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLowKaigo2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLowKaigo3_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLowKaigo4_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLowKaigo5_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLowShien1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLowShien2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLow_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLowMan_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLow_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLowShien2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLowShien1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLowKaigo5_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLowKaigo4_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLowKaigo3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLowKaigo2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLowKaigo1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLowWoman_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLowMan_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label22, Me.Label16, Me.Label15, Me.Label14, Me.Label13, Me.Label12, Me.Label11, Me.Label10, Me.Label9, Me.Label8, Me.Label7, Me.Label6, Me.Label5, Me.Label4, Me.Label3, Me.Label2, Me.Label1, Me.Shape1, Me.TxtHiduke, Me.Line1, Me.Line2, Me.Line3, Me.Line4, Me.Line5, Me.Line6, Me.Line7, Me.Line8, Me.Line9, Me.Line10, Me.Line11, Me.Line12, Me.Line13, Me.Line14, Me.Line15, Me.Line16, Me.Line17, Me.Line18, Me.TxtPrintDate, Me.TxtService})
        Me.PageHeader.Height = 1.306299!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label22
        '
        Me.Label22.Height = 0.2362205!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 6.401575!
        Me.Label22.MultiLine = False
        Me.Label22.Name = "Label22"
        Me.Label22.ShrinkToFit = True
        Me.Label22.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label22.Text = "要介護度別利用人数"
        Me.Label22.Top = 0.8267717!
        Me.Label22.Width = 4.740159!
        '
        'Label16
        '
        Me.Label16.Height = 0.2362205!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 10.46457!
        Me.Label16.MultiLine = False
        Me.Label16.Name = "Label16"
        Me.Label16.ShrinkToFit = True
        Me.Label16.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label16.Text = "要支援２"
        Me.Label16.Top = 1.062992!
        Me.Label16.Width = 0.6771654!
        '
        'Label15
        '
        Me.Label15.Height = 0.2362205!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 9.787402!
        Me.Label15.MultiLine = False
        Me.Label15.Name = "Label15"
        Me.Label15.ShrinkToFit = True
        Me.Label15.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label15.Text = "要支援１"
        Me.Label15.Top = 1.062992!
        Me.Label15.Width = 0.6771654!
        '
        'Label14
        '
        Me.Label14.Height = 0.2362205!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 9.110236!
        Me.Label14.MultiLine = False
        Me.Label14.Name = "Label14"
        Me.Label14.ShrinkToFit = True
        Me.Label14.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label14.Text = "要介護５"
        Me.Label14.Top = 1.062992!
        Me.Label14.Width = 0.6771654!
        '
        'Label13
        '
        Me.Label13.Height = 0.2362205!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 8.433071!
        Me.Label13.MultiLine = False
        Me.Label13.Name = "Label13"
        Me.Label13.ShrinkToFit = True
        Me.Label13.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label13.Text = "要介護４"
        Me.Label13.Top = 1.062992!
        Me.Label13.Width = 0.6771654!
        '
        'Label12
        '
        Me.Label12.Height = 0.2362205!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 7.755906!
        Me.Label12.MultiLine = False
        Me.Label12.Name = "Label12"
        Me.Label12.ShrinkToFit = True
        Me.Label12.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label12.Text = "要介護３"
        Me.Label12.Top = 1.062992!
        Me.Label12.Width = 0.6771654!
        '
        'Label11
        '
        Me.Label11.Height = 0.2362205!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 7.07874!
        Me.Label11.MultiLine = False
        Me.Label11.Name = "Label11"
        Me.Label11.ShrinkToFit = True
        Me.Label11.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label11.Text = "要介護２"
        Me.Label11.Top = 1.062992!
        Me.Label11.Width = 0.6771654!
        '
        'Label10
        '
        Me.Label10.Height = 0.2362205!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 6.401575!
        Me.Label10.MultiLine = False
        Me.Label10.Name = "Label10"
        Me.Label10.ShrinkToFit = True
        Me.Label10.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label10.Text = "要介護１"
        Me.Label10.Top = 1.062992!
        Me.Label10.Width = 0.6771654!
        '
        'Label9
        '
        Me.Label9.Height = 0.2362205!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 5.047244!
        Me.Label9.MultiLine = False
        Me.Label9.Name = "Label9"
        Me.Label9.ShrinkToFit = True
        Me.Label9.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label9.Text = "男女別利用人数"
        Me.Label9.Top = 0.8267717!
        Me.Label9.Width = 1.354331!
        '
        'Label8
        '
        Me.Label8.Height = 0.2362205!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 5.72441!
        Me.Label8.MultiLine = False
        Me.Label8.Name = "Label8"
        Me.Label8.ShrinkToFit = True
        Me.Label8.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label8.Text = "女性"
        Me.Label8.Top = 1.062992!
        Me.Label8.Width = 0.6771654!
        '
        'Label7
        '
        Me.Label7.Height = 0.2362205!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 5.047244!
        Me.Label7.MultiLine = False
        Me.Label7.Name = "Label7"
        Me.Label7.ShrinkToFit = True
        Me.Label7.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label7.Text = "男性"
        Me.Label7.Top = 1.062992!
        Me.Label7.Width = 0.6771654!
        '
        'Label6
        '
        Me.Label6.Height = 0.472441!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.370079!
        Me.Label6.MultiLine = False
        Me.Label6.Name = "Label6"
        Me.Label6.ShrinkToFit = True
        Me.Label6.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label6.Text = "対前年比"
        Me.Label6.Top = 0.8267717!
        Me.Label6.Width = 0.6771654!
        '
        'Label5
        '
        Me.Label5.Height = 0.472441!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 3.692914!
        Me.Label5.MultiLine = False
        Me.Label5.Name = "Label5"
        Me.Label5.ShrinkToFit = True
        Me.Label5.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label5.Text = "前年人数"
        Me.Label5.Top = 0.8338583!
        Me.Label5.Width = 0.6771654!
        '
        'Label4
        '
        Me.Label4.Height = 0.472441!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 3.015748!
        Me.Label4.MultiLine = False
        Me.Label4.Name = "Label4"
        Me.Label4.ShrinkToFit = True
        Me.Label4.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label4.Text = "構成比"
        Me.Label4.Top = 0.8267717!
        Me.Label4.Width = 0.6771654!
        '
        'Label3
        '
        Me.Label3.Height = 0.472441!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 2.338583!
        Me.Label3.MultiLine = False
        Me.Label3.Name = "Label3"
        Me.Label3.ShrinkToFit = True
        Me.Label3.Style = "background-color: #DBDCDC; text-align: center; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Label3.Text = "利用人数"
        Me.Label3.Top = 0.8267717!
        Me.Label3.Width = 0.6771654!
        '
        'Label2
        '
        Me.Label2.Height = 0.472441!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.03937008!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: #DBDCDC; text-align: center"
        Me.Label2.Text = "年齢階層"
        Me.Label2.Top = 0.8267717!
        Me.Label2.Width = 2.299213!
        '
        'Label1
        '
        Me.Label1.Height = 0.2559055!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0!
        Me.Label1.MultiLine = False
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-family: ＭＳ ゴシック; font-size: 15.75pt; text-align: center; vertical-align: mi" &
    "ddle"
        Me.Label1.Text = "年齢階層別利用状況表"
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
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
