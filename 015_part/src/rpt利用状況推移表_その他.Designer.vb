Partial Public Class rpt利用状況推移表_その他
	Inherits GrapeCity.ActiveReports.SectionReport

	'''<summary>
	''' Required method for Designer support - do not modify
	''' the contents of this method with the code editor.
	'''</summary>
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt利用状況推移表_その他))
		Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
		Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.TxtHiduke = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.TxtPrintDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt対象サービス = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.TxtShukeibi = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Lbl月12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Lbl月11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Lbl月10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Lbl月9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Lbl月8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Lbl月7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Lbl月6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Lbl月5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Lbl月4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Lbl月3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Lbl月2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Lbl月1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line40 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line35 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line41 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line42 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line43 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line44 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line45 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line46 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line47 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line48 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line49 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line50 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line51 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line52 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line53 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
		Me.Txt名称 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt実人数平均 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt実人数合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt実人数12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt実人数11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt実人数10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt実人数9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt実人数8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt実人数7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt実人数6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt実人数5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt実人数4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt実人数3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt実人数2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt実人数1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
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
		Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line21 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line22 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line57 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
		Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Txt最大ページ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt現在ページ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.TextBox13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.TxtJigyosho = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
		Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
		Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Txt総合計平均 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt総合計合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt総合計12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt総合計11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt総合計10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt総合計9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt総合計8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt総合計7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt総合計6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt総合計5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt総合計4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt総合計3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt総合計2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Txt総合計1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Line23 = New GrapeCity.ActiveReports.SectionReportModel.Line()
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
		Me.Line36 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line37 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line38 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line39 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line54 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line55 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line56 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TxtHiduke, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TxtPrintDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt対象サービス, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TxtShukeibi, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Lbl月12, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Lbl月11, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Lbl月10, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Lbl月9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Lbl月8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Lbl月7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Lbl月6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Lbl月5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Lbl月4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Lbl月3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Lbl月2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Lbl月1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt名称, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt実人数平均, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt実人数合計, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt実人数12, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt実人数11, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt実人数10, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt実人数9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt実人数8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt実人数7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt実人数6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt実人数5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt実人数4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt実人数3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt実人数2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt実人数1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt最大ページ, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt現在ページ, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TxtJigyosho, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt総合計平均, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt総合計合計, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt総合計12, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt総合計11, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt総合計10, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt総合計9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt総合計8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt総合計7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt総合計6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt総合計5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt総合計4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt総合計3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt総合計2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Txt総合計1, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'PageHeader
		'
		Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Shape1, Me.TxtHiduke, Me.TxtPrintDate, Me.Txt対象サービス, Me.TxtShukeibi, Me.Label15, Me.Label16, Me.Label17, Me.Lbl月12, Me.Lbl月11, Me.Lbl月10, Me.Lbl月9, Me.Lbl月8, Me.Lbl月7, Me.Lbl月6, Me.Lbl月5, Me.Lbl月4, Me.Lbl月3, Me.Lbl月2, Me.Lbl月1, Me.Label2, Me.Line1, Me.Line3, Me.Line4, Me.Line5, Me.Line40, Me.Line35, Me.Line41, Me.Line42, Me.Line43, Me.Line44, Me.Line45, Me.Line46, Me.Line47, Me.Line48, Me.Line49, Me.Line50, Me.Line51, Me.Line52, Me.Line53})
		Me.PageHeader.Height = 0.7996063!
		Me.PageHeader.Name = "PageHeader"
		'
		'Label1
		'
		Me.Label1.Height = 0.2559055!
		Me.Label1.HyperLink = Nothing
		Me.Label1.Left = 0.0!
		Me.Label1.MultiLine = False
		Me.Label1.Name = "Label1"
		Me.Label1.Style = "font-family: ＭＳ ゴシック; font-size: 15.75pt; text-align: center; vertical-align: middle"
		Me.Label1.Text = "利用状況推移表"
		Me.Label1.Top = 0.0!
		Me.Label1.Width = 11.1811!
		'
		'Shape1
		'
		Me.Shape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(202, Byte), Integer))
		Me.Shape1.Height = 0.05905513!
		Me.Shape1.Left = 0.0!
		Me.Shape1.LineColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(202, Byte), Integer))
		Me.Shape1.Name = "Shape1"
		Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(10.0!, Nothing, Nothing, Nothing, Nothing)
		Me.Shape1.Top = 0.4590551!
		Me.Shape1.Width = 11.1811!
		'
		'TxtHiduke
		'
		Me.TxtHiduke.Height = 0.1980315!
		Me.TxtHiduke.Left = 0.0!
		Me.TxtHiduke.Name = "TxtHiduke"
		Me.TxtHiduke.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: middle"
		Me.TxtHiduke.Text = "平成99年度"
		Me.TxtHiduke.Top = 0.2610236!
		Me.TxtHiduke.Width = 2.992126!
		'
		'TxtPrintDate
		'
		Me.TxtPrintDate.DistinctField = ""
		Me.TxtPrintDate.Height = 0.1979167!
		Me.TxtPrintDate.Left = 8.691729!
		Me.TxtPrintDate.Name = "TxtPrintDate"
		Me.TxtPrintDate.Style = "color: Black; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: right; verti" &
	"cal-align: middle"
		Me.TxtPrintDate.SummaryGroup = ""
		Me.TxtPrintDate.Text = "印刷日　平成99年99月99日"
		Me.TxtPrintDate.Top = 0.2611384!
		Me.TxtPrintDate.Width = 2.48937!
		'
		'Txt対象サービス
		'
		Me.Txt対象サービス.DistinctField = ""
		Me.Txt対象サービス.Height = 0.1979167!
		Me.Txt対象サービス.Left = 0.0!
		Me.Txt対象サービス.Name = "Txt対象サービス"
		Me.Txt対象サービス.Style = "color: Black; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertic" &
	"al-align: middle"
		Me.Txt対象サービス.SummaryGroup = ""
		Me.Txt対象サービス.Text = "対象サービス：全サービス"
		Me.Txt対象サービス.Top = 0.06299207!
		Me.Txt対象サービス.Width = 2.992126!
		'
		'TxtShukeibi
		'
		Me.TxtShukeibi.DistinctField = ""
		Me.TxtShukeibi.Height = 0.1979167!
		Me.TxtShukeibi.Left = 8.691729!
		Me.TxtShukeibi.Name = "TxtShukeibi"
		Me.TxtShukeibi.Style = "color: Black; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: right; verti" &
	"cal-align: middle"
		Me.TxtShukeibi.SummaryGroup = ""
		Me.TxtShukeibi.Text = "集計日時：平成99年99月99日 99時99分"
		Me.TxtShukeibi.Top = 0.06299207!
		Me.TxtShukeibi.Width = 2.48937!
		'
		'Label15
		'
		Me.Label15.Height = 0.2066929!
		Me.Label15.HyperLink = Nothing
		Me.Label15.Left = 9.412599!
		Me.Label15.Name = "Label15"
		Me.Label15.Style = "background-color: #DBDCDC; text-align: center; vertical-align: middle"
		Me.Label15.Text = "合計"
		Me.Label15.Top = 0.5929134!
		Me.Label15.Width = 0.5740157!
		'
		'Label16
		'
		Me.Label16.Height = 0.2066929!
		Me.Label16.HyperLink = Nothing
		Me.Label16.Left = 9.993703!
		Me.Label16.Name = "Label16"
		Me.Label16.Style = "background-color: #DBDCDC; text-align: center; vertical-align: middle"
		Me.Label16.Text = "平均"
		Me.Label16.Top = 0.5929134!
		Me.Label16.Width = 0.5740157!
		'
		'Label17
		'
		Me.Label17.Height = 0.2066929!
		Me.Label17.HyperLink = Nothing
		Me.Label17.Left = 10.56772!
		Me.Label17.Name = "Label17"
		Me.Label17.Style = "background-color: #DBDCDC; text-align: center; vertical-align: middle"
		Me.Label17.Text = "構成比"
		Me.Label17.Top = 0.5929134!
		Me.Label17.Width = 0.5740157!
		'
		'Lbl月12
		'
		Me.Lbl月12.Height = 0.2066929!
		Me.Lbl月12.HyperLink = Nothing
		Me.Lbl月12.Left = 8.838585!
		Me.Lbl月12.Name = "Lbl月12"
		Me.Lbl月12.Style = "background-color: #DBDCDC; color: Black; text-align: center; vertical-align: middle" &
	""
		Me.Lbl月12.Text = "３月"
		Me.Lbl月12.Top = 0.5929134!
		Me.Lbl月12.Width = 0.5740157!
		'
		'Lbl月11
		'
		Me.Lbl月11.Height = 0.2066929!
		Me.Lbl月11.HyperLink = Nothing
		Me.Lbl月11.Left = 8.264572!
		Me.Lbl月11.Name = "Lbl月11"
		Me.Lbl月11.Style = "background-color: #DBDCDC; color: Black; text-align: center; vertical-align: middle" &
	""
		Me.Lbl月11.Text = "２月"
		Me.Lbl月11.Top = 0.5929134!
		Me.Lbl月11.Width = 0.5740157!
		'
		'Lbl月10
		'
		Me.Lbl月10.Height = 0.2066929!
		Me.Lbl月10.HyperLink = Nothing
		Me.Lbl月10.Left = 7.690563!
		Me.Lbl月10.Name = "Lbl月10"
		Me.Lbl月10.Style = "background-color: #DBDCDC; color: Black; text-align: center; vertical-align: middle" &
	""
		Me.Lbl月10.Text = "１月"
		Me.Lbl月10.Top = 0.5929134!
		Me.Lbl月10.Width = 0.5740157!
		'
		'Lbl月9
		'
		Me.Lbl月9.Height = 0.2066929!
		Me.Lbl月9.HyperLink = Nothing
		Me.Lbl月9.Left = 7.116541!
		Me.Lbl月9.Name = "Lbl月9"
		Me.Lbl月9.Style = "background-color: #DBDCDC; color: Black; text-align: center; vertical-align: middle" &
	""
		Me.Lbl月9.Text = "１２月"
		Me.Lbl月9.Top = 0.5929134!
		Me.Lbl月9.Width = 0.5740157!
		'
		'Lbl月8
		'
		Me.Lbl月8.Height = 0.2066929!
		Me.Lbl月8.HyperLink = Nothing
		Me.Lbl月8.Left = 6.542527!
		Me.Lbl月8.Name = "Lbl月8"
		Me.Lbl月8.Style = "background-color: #DBDCDC; color: Black; text-align: center; vertical-align: middle" &
	""
		Me.Lbl月8.Text = "１１月"
		Me.Lbl月8.Top = 0.5929134!
		Me.Lbl月8.Width = 0.5740157!
		'
		'Lbl月7
		'
		Me.Lbl月7.Height = 0.2066929!
		Me.Lbl月7.HyperLink = Nothing
		Me.Lbl月7.Left = 5.968511!
		Me.Lbl月7.Name = "Lbl月7"
		Me.Lbl月7.Style = "background-color: #DBDCDC; color: Black; text-align: center; vertical-align: middle" &
	""
		Me.Lbl月7.Text = "１０月"
		Me.Lbl月7.Top = 0.5929134!
		Me.Lbl月7.Width = 0.5740157!
		'
		'Lbl月6
		'
		Me.Lbl月6.Height = 0.2066929!
		Me.Lbl月6.HyperLink = Nothing
		Me.Lbl月6.Left = 5.394495!
		Me.Lbl月6.Name = "Lbl月6"
		Me.Lbl月6.Style = "background-color: #DBDCDC; color: Black; text-align: center; vertical-align: middle" &
	""
		Me.Lbl月6.Text = "９月"
		Me.Lbl月6.Top = 0.5929134!
		Me.Lbl月6.Width = 0.5740157!
		'
		'Lbl月5
		'
		Me.Lbl月5.Height = 0.2066929!
		Me.Lbl月5.HyperLink = Nothing
		Me.Lbl月5.Left = 4.82048!
		Me.Lbl月5.Name = "Lbl月5"
		Me.Lbl月5.Style = "background-color: #DBDCDC; color: Black; text-align: center; vertical-align: middle" &
	""
		Me.Lbl月5.Text = "８月"
		Me.Lbl月5.Top = 0.5929134!
		Me.Lbl月5.Width = 0.5740157!
		'
		'Lbl月4
		'
		Me.Lbl月4.Height = 0.2066929!
		Me.Lbl月4.HyperLink = Nothing
		Me.Lbl月4.Left = 4.248826!
		Me.Lbl月4.Name = "Lbl月4"
		Me.Lbl月4.Style = "background-color: #DBDCDC; color: Black; text-align: center; vertical-align: middle" &
	""
		Me.Lbl月4.Text = "７月"
		Me.Lbl月4.Top = 0.5929134!
		Me.Lbl月4.Width = 0.5740157!
		'
		'Lbl月3
		'
		Me.Lbl月3.Height = 0.2066929!
		Me.Lbl月3.HyperLink = Nothing
		Me.Lbl月3.Left = 3.674807!
		Me.Lbl月3.Name = "Lbl月3"
		Me.Lbl月3.Style = "background-color: #DBDCDC; color: Black; text-align: center; vertical-align: middle" &
	""
		Me.Lbl月3.Text = "６月"
		Me.Lbl月3.Top = 0.5929134!
		Me.Lbl月3.Width = 0.5740157!
		'
		'Lbl月2
		'
		Me.Lbl月2.Height = 0.2066929!
		Me.Lbl月2.HyperLink = Nothing
		Me.Lbl月2.Left = 3.100793!
		Me.Lbl月2.Name = "Lbl月2"
		Me.Lbl月2.Style = "background-color: #DBDCDC; color: Black; text-align: center; vertical-align: middle" &
	""
		Me.Lbl月2.Text = "５月"
		Me.Lbl月2.Top = 0.5929134!
		Me.Lbl月2.Width = 0.5740157!
		'
		'Lbl月1
		'
		Me.Lbl月1.Height = 0.2066929!
		Me.Lbl月1.HyperLink = Nothing
		Me.Lbl月1.Left = 2.526777!
		Me.Lbl月1.Name = "Lbl月1"
		Me.Lbl月1.Style = "background-color: #DBDCDC; color: Black; text-align: center; vertical-align: middle" &
	""
		Me.Lbl月1.Text = "４月"
		Me.Lbl月1.Top = 0.5929134!
		Me.Lbl月1.Width = 0.5740157!
		'
		'Label2
		'
		Me.Label2.Height = 0.2066929!
		Me.Label2.HyperLink = Nothing
		Me.Label2.Left = 0.03937484!
		Me.Label2.Name = "Label2"
		Me.Label2.Style = "background-color: #DBDCDC; text-align: center; vertical-align: middle"
		Me.Label2.Text = ""
		Me.Label2.Top = 0.5929134!
		Me.Label2.Width = 2.487401!
		'
		'Line1
		'
		Me.Line1.Height = 0.0!
		Me.Line1.Left = 0.03937486!
		Me.Line1.LineWeight = 2.0!
		Me.Line1.Name = "Line1"
		Me.Line1.Top = 0.7956693!
		Me.Line1.Width = 11.10236!
		Me.Line1.X1 = 0.03937486!
		Me.Line1.X2 = 11.14173!
		Me.Line1.Y1 = 0.7956693!
		Me.Line1.Y2 = 0.7956693!
		'
		'Line3
		'
		Me.Line3.Height = 0.206693!
		Me.Line3.Left = 0.03937485!
		Me.Line3.LineWeight = 2.0!
		Me.Line3.Name = "Line3"
		Me.Line3.Top = 0.5929134!
		Me.Line3.Width = 0.0!
		Me.Line3.X1 = 0.03937485!
		Me.Line3.X2 = 0.03937485!
		Me.Line3.Y1 = 0.5929134!
		Me.Line3.Y2 = 0.7996064!
		'
		'Line4
		'
		Me.Line4.Height = 0.206693!
		Me.Line4.Left = 11.14173!
		Me.Line4.LineWeight = 2.0!
		Me.Line4.Name = "Line4"
		Me.Line4.Top = 0.5929134!
		Me.Line4.Width = 0.0!
		Me.Line4.X1 = 11.14173!
		Me.Line4.X2 = 11.14173!
		Me.Line4.Y1 = 0.5929134!
		Me.Line4.Y2 = 0.7996064!
		'
		'Line5
		'
		Me.Line5.Height = 0.0!
		Me.Line5.Left = 0.03937485!
		Me.Line5.LineWeight = 2.0!
		Me.Line5.Name = "Line5"
		Me.Line5.Top = 0.5929134!
		Me.Line5.Width = 11.10236!
		Me.Line5.X1 = 0.03937485!
		Me.Line5.X2 = 11.14173!
		Me.Line5.Y1 = 0.5929134!
		Me.Line5.Y2 = 0.5929134!
		'
		'Line40
		'
		Me.Line40.Height = 0.206693!
		Me.Line40.Left = 2.526777!
		Me.Line40.LineWeight = 2.0!
		Me.Line40.Name = "Line40"
		Me.Line40.Top = 0.5929134!
		Me.Line40.Width = 0.0!
		Me.Line40.X1 = 2.526777!
		Me.Line40.X2 = 2.526777!
		Me.Line40.Y1 = 0.5929134!
		Me.Line40.Y2 = 0.7996064!
		'
		'Line35
		'
		Me.Line35.Height = 0.206693!
		Me.Line35.Left = 3.100793!
		Me.Line35.LineWeight = 1.0!
		Me.Line35.Name = "Line35"
		Me.Line35.Top = 0.5929134!
		Me.Line35.Width = 0.0!
		Me.Line35.X1 = 3.100793!
		Me.Line35.X2 = 3.100793!
		Me.Line35.Y1 = 0.5929134!
		Me.Line35.Y2 = 0.7996064!
		'
		'Line41
		'
		Me.Line41.Height = 0.206693!
		Me.Line41.Left = 3.674807!
		Me.Line41.LineWeight = 1.0!
		Me.Line41.Name = "Line41"
		Me.Line41.Top = 0.5929134!
		Me.Line41.Width = 0.0!
		Me.Line41.X1 = 3.674807!
		Me.Line41.X2 = 3.674807!
		Me.Line41.Y1 = 0.5929134!
		Me.Line41.Y2 = 0.7996064!
		'
		'Line42
		'
		Me.Line42.Height = 0.206693!
		Me.Line42.Left = 4.248826!
		Me.Line42.LineWeight = 1.0!
		Me.Line42.Name = "Line42"
		Me.Line42.Top = 0.5929134!
		Me.Line42.Width = 0.0!
		Me.Line42.X1 = 4.248826!
		Me.Line42.X2 = 4.248826!
		Me.Line42.Y1 = 0.5929134!
		Me.Line42.Y2 = 0.7996064!
		'
		'Line43
		'
		Me.Line43.Height = 0.206693!
		Me.Line43.Left = 4.822841!
		Me.Line43.LineWeight = 1.0!
		Me.Line43.Name = "Line43"
		Me.Line43.Top = 0.5929134!
		Me.Line43.Width = 0.0!
		Me.Line43.X1 = 4.822841!
		Me.Line43.X2 = 4.822841!
		Me.Line43.Y1 = 0.5929134!
		Me.Line43.Y2 = 0.7996064!
		'
		'Line44
		'
		Me.Line44.Height = 0.206693!
		Me.Line44.Left = 5.394495!
		Me.Line44.LineWeight = 1.0!
		Me.Line44.Name = "Line44"
		Me.Line44.Top = 0.5929134!
		Me.Line44.Width = 0.0!
		Me.Line44.X1 = 5.394495!
		Me.Line44.X2 = 5.394495!
		Me.Line44.Y1 = 0.5929134!
		Me.Line44.Y2 = 0.7996064!
		'
		'Line45
		'
		Me.Line45.Height = 0.206693!
		Me.Line45.Left = 5.968511!
		Me.Line45.LineWeight = 1.0!
		Me.Line45.Name = "Line45"
		Me.Line45.Top = 0.5929134!
		Me.Line45.Width = 0.0!
		Me.Line45.X1 = 5.968511!
		Me.Line45.X2 = 5.968511!
		Me.Line45.Y1 = 0.5929134!
		Me.Line45.Y2 = 0.7996064!
		'
		'Line46
		'
		Me.Line46.Height = 0.206693!
		Me.Line46.Left = 6.542527!
		Me.Line46.LineWeight = 1.0!
		Me.Line46.Name = "Line46"
		Me.Line46.Top = 0.5929134!
		Me.Line46.Width = 0.0!
		Me.Line46.X1 = 6.542527!
		Me.Line46.X2 = 6.542527!
		Me.Line46.Y1 = 0.5929134!
		Me.Line46.Y2 = 0.7996064!
		'
		'Line47
		'
		Me.Line47.Height = 0.206693!
		Me.Line47.Left = 7.116541!
		Me.Line47.LineWeight = 1.0!
		Me.Line47.Name = "Line47"
		Me.Line47.Top = 0.5929134!
		Me.Line47.Width = 0.0!
		Me.Line47.X1 = 7.116541!
		Me.Line47.X2 = 7.116541!
		Me.Line47.Y1 = 0.5929134!
		Me.Line47.Y2 = 0.7996064!
		'
		'Line48
		'
		Me.Line48.Height = 0.206693!
		Me.Line48.Left = 7.690563!
		Me.Line48.LineWeight = 1.0!
		Me.Line48.Name = "Line48"
		Me.Line48.Top = 0.5929134!
		Me.Line48.Width = 0.0!
		Me.Line48.X1 = 7.690563!
		Me.Line48.X2 = 7.690563!
		Me.Line48.Y1 = 0.5929134!
		Me.Line48.Y2 = 0.7996064!
		'
		'Line49
		'
		Me.Line49.Height = 0.206693!
		Me.Line49.Left = 8.264572!
		Me.Line49.LineWeight = 1.0!
		Me.Line49.Name = "Line49"
		Me.Line49.Top = 0.5929134!
		Me.Line49.Width = 0.0!
		Me.Line49.X1 = 8.264572!
		Me.Line49.X2 = 8.264572!
		Me.Line49.Y1 = 0.5929134!
		Me.Line49.Y2 = 0.7996064!
		'
		'Line50
		'
		Me.Line50.Height = 0.206693!
		Me.Line50.Left = 8.838585!
		Me.Line50.LineWeight = 1.0!
		Me.Line50.Name = "Line50"
		Me.Line50.Top = 0.5929134!
		Me.Line50.Width = 0.0!
		Me.Line50.X1 = 8.838585!
		Me.Line50.X2 = 8.838585!
		Me.Line50.Y1 = 0.5929134!
		Me.Line50.Y2 = 0.7996064!
		'
		'Line51
		'
		Me.Line51.Height = 0.206693!
		Me.Line51.Left = 9.412599!
		Me.Line51.LineWeight = 2.0!
		Me.Line51.Name = "Line51"
		Me.Line51.Top = 0.5929134!
		Me.Line51.Width = 0.0!
		Me.Line51.X1 = 9.412599!
		Me.Line51.X2 = 9.412599!
		Me.Line51.Y1 = 0.5929134!
		Me.Line51.Y2 = 0.7996064!
		'
		'Line52
		'
		Me.Line52.Height = 0.206693!
		Me.Line52.Left = 9.98662!
		Me.Line52.LineWeight = 1.0!
		Me.Line52.Name = "Line52"
		Me.Line52.Top = 0.5929134!
		Me.Line52.Width = 0.0!
		Me.Line52.X1 = 9.98662!
		Me.Line52.X2 = 9.98662!
		Me.Line52.Y1 = 0.5929134!
		Me.Line52.Y2 = 0.7996064!
		'
		'Line53
		'
		Me.Line53.Height = 0.206693!
		Me.Line53.Left = 10.56772!
		Me.Line53.LineWeight = 1.0!
		Me.Line53.Name = "Line53"
		Me.Line53.Top = 0.5929134!
		Me.Line53.Width = 0.0!
		Me.Line53.X1 = 10.56772!
		Me.Line53.X2 = 10.56772!
		Me.Line53.Y1 = 0.5929134!
		Me.Line53.Y2 = 0.7996064!
		'
		'Detail
		'
		Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Txt名称, Me.Txt実人数平均, Me.Txt実人数合計, Me.Txt実人数12, Me.Txt実人数11, Me.Txt実人数10, Me.Txt実人数9, Me.Txt実人数8, Me.Txt実人数7, Me.Txt実人数6, Me.Txt実人数5, Me.Txt実人数4, Me.Txt実人数3, Me.Txt実人数2, Me.Txt実人数1, Me.Line2, Me.Line6, Me.Line7, Me.Line8, Me.Line9, Me.Line10, Me.Line11, Me.Line12, Me.Line13, Me.Line14, Me.Line15, Me.Line16, Me.Line17, Me.Line18, Me.Line19, Me.Line20, Me.Line21, Me.Line22, Me.Line57})
		Me.Detail.Height = 0.2066929!
		Me.Detail.Name = "Detail"
		'
		'Txt名称
		'
		Me.Txt名称.DataField = ""
		Me.Txt名称.DistinctField = ""
		Me.Txt名称.Height = 0.2066929!
		Me.Txt名称.Left = 0.03937197!
		Me.Txt名称.Name = "Txt名称"
		Me.Txt名称.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt名称.Style = "color: Black; vertical-align: middle"
		Me.Txt名称.SummaryGroup = ""
		Me.Txt名称.Text = "TextBox1"
		Me.Txt名称.Top = 0.0!
		Me.Txt名称.Width = 2.487401!
		'
		'Txt実人数平均
		'
		Me.Txt実人数平均.DataField = ""
		Me.Txt実人数平均.DistinctField = ""
		Me.Txt実人数平均.Height = 0.2066929!
		Me.Txt実人数平均.Left = 9.993709!
		Me.Txt実人数平均.MultiLine = False
		Me.Txt実人数平均.Name = "Txt実人数平均"
		Me.Txt実人数平均.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt実人数平均.ShrinkToFit = True
		Me.Txt実人数平均.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt実人数平均.SummaryGroup = ""
		Me.Txt実人数平均.Text = "999.9"
		Me.Txt実人数平均.Top = 0.0!
		Me.Txt実人数平均.Width = 0.5740157!
		'
		'Txt実人数合計
		'
		Me.Txt実人数合計.DataField = ""
		Me.Txt実人数合計.DistinctField = ""
		Me.Txt実人数合計.Height = 0.2066929!
		Me.Txt実人数合計.Left = 9.412604!
		Me.Txt実人数合計.MultiLine = False
		Me.Txt実人数合計.Name = "Txt実人数合計"
		Me.Txt実人数合計.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt実人数合計.ShrinkToFit = True
		Me.Txt実人数合計.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt実人数合計.SummaryGroup = ""
		Me.Txt実人数合計.Text = "999"
		Me.Txt実人数合計.Top = 0.0!
		Me.Txt実人数合計.Width = 0.5740157!
		'
		'Txt実人数12
		'
		Me.Txt実人数12.DataField = ""
		Me.Txt実人数12.DistinctField = ""
		Me.Txt実人数12.Height = 0.2066929!
		Me.Txt実人数12.Left = 8.838585!
		Me.Txt実人数12.MultiLine = False
		Me.Txt実人数12.Name = "Txt実人数12"
		Me.Txt実人数12.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt実人数12.ShrinkToFit = True
		Me.Txt実人数12.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt実人数12.SummaryGroup = ""
		Me.Txt実人数12.Text = "999"
		Me.Txt実人数12.Top = 0.0!
		Me.Txt実人数12.Width = 0.5740157!
		'
		'Txt実人数11
		'
		Me.Txt実人数11.DataField = ""
		Me.Txt実人数11.DistinctField = ""
		Me.Txt実人数11.Height = 0.2066929!
		Me.Txt実人数11.Left = 8.264572!
		Me.Txt実人数11.MultiLine = False
		Me.Txt実人数11.Name = "Txt実人数11"
		Me.Txt実人数11.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt実人数11.ShrinkToFit = True
		Me.Txt実人数11.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt実人数11.SummaryGroup = ""
		Me.Txt実人数11.Text = "999"
		Me.Txt実人数11.Top = 0.0!
		Me.Txt実人数11.Width = 0.5740157!
		'
		'Txt実人数10
		'
		Me.Txt実人数10.DataField = ""
		Me.Txt実人数10.DistinctField = ""
		Me.Txt実人数10.Height = 0.2066929!
		Me.Txt実人数10.Left = 7.690558!
		Me.Txt実人数10.MultiLine = False
		Me.Txt実人数10.Name = "Txt実人数10"
		Me.Txt実人数10.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt実人数10.ShrinkToFit = True
		Me.Txt実人数10.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt実人数10.SummaryGroup = ""
		Me.Txt実人数10.Text = "999"
		Me.Txt実人数10.Top = 0.0!
		Me.Txt実人数10.Width = 0.5740157!
		'
		'Txt実人数9
		'
		Me.Txt実人数9.DataField = ""
		Me.Txt実人数9.DistinctField = ""
		Me.Txt実人数9.Height = 0.2066929!
		Me.Txt実人数9.Left = 7.116536!
		Me.Txt実人数9.MultiLine = False
		Me.Txt実人数9.Name = "Txt実人数9"
		Me.Txt実人数9.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt実人数9.ShrinkToFit = True
		Me.Txt実人数9.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt実人数9.SummaryGroup = ""
		Me.Txt実人数9.Text = "999"
		Me.Txt実人数9.Top = 0.0!
		Me.Txt実人数9.Width = 0.5740157!
		'
		'Txt実人数8
		'
		Me.Txt実人数8.DataField = ""
		Me.Txt実人数8.DistinctField = ""
		Me.Txt実人数8.Height = 0.2066929!
		Me.Txt実人数8.Left = 6.542521!
		Me.Txt実人数8.MultiLine = False
		Me.Txt実人数8.Name = "Txt実人数8"
		Me.Txt実人数8.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt実人数8.ShrinkToFit = True
		Me.Txt実人数8.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt実人数8.SummaryGroup = ""
		Me.Txt実人数8.Text = "999"
		Me.Txt実人数8.Top = 0.0!
		Me.Txt実人数8.Width = 0.5740157!
		'
		'Txt実人数7
		'
		Me.Txt実人数7.DataField = ""
		Me.Txt実人数7.DistinctField = ""
		Me.Txt実人数7.Height = 0.2066929!
		Me.Txt実人数7.Left = 5.968506!
		Me.Txt実人数7.MultiLine = False
		Me.Txt実人数7.Name = "Txt実人数7"
		Me.Txt実人数7.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt実人数7.ShrinkToFit = True
		Me.Txt実人数7.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt実人数7.SummaryGroup = ""
		Me.Txt実人数7.Text = "999"
		Me.Txt実人数7.Top = 0.0!
		Me.Txt実人数7.Width = 0.5740157!
		'
		'Txt実人数6
		'
		Me.Txt実人数6.DataField = ""
		Me.Txt実人数6.DistinctField = ""
		Me.Txt実人数6.Height = 0.2066929!
		Me.Txt実人数6.Left = 5.39449!
		Me.Txt実人数6.MultiLine = False
		Me.Txt実人数6.Name = "Txt実人数6"
		Me.Txt実人数6.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt実人数6.ShrinkToFit = True
		Me.Txt実人数6.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt実人数6.SummaryGroup = ""
		Me.Txt実人数6.Text = "999"
		Me.Txt実人数6.Top = 0.0!
		Me.Txt実人数6.Width = 0.5740157!
		'
		'Txt実人数5
		'
		Me.Txt実人数5.DataField = ""
		Me.Txt実人数5.DistinctField = ""
		Me.Txt実人数5.Height = 0.2066929!
		Me.Txt実人数5.Left = 4.820475!
		Me.Txt実人数5.MultiLine = False
		Me.Txt実人数5.Name = "Txt実人数5"
		Me.Txt実人数5.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt実人数5.ShrinkToFit = True
		Me.Txt実人数5.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt実人数5.SummaryGroup = ""
		Me.Txt実人数5.Text = "999"
		Me.Txt実人数5.Top = 0.0!
		Me.Txt実人数5.Width = 0.5740157!
		'
		'Txt実人数4
		'
		Me.Txt実人数4.DataField = ""
		Me.Txt実人数4.DistinctField = ""
		Me.Txt実人数4.Height = 0.2066929!
		Me.Txt実人数4.Left = 4.24882!
		Me.Txt実人数4.MultiLine = False
		Me.Txt実人数4.Name = "Txt実人数4"
		Me.Txt実人数4.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt実人数4.ShrinkToFit = True
		Me.Txt実人数4.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt実人数4.SummaryGroup = ""
		Me.Txt実人数4.Text = "999"
		Me.Txt実人数4.Top = 0.0!
		Me.Txt実人数4.Width = 0.5740157!
		'
		'Txt実人数3
		'
		Me.Txt実人数3.DataField = ""
		Me.Txt実人数3.DistinctField = ""
		Me.Txt実人数3.Height = 0.2066929!
		Me.Txt実人数3.Left = 3.674804!
		Me.Txt実人数3.MultiLine = False
		Me.Txt実人数3.Name = "Txt実人数3"
		Me.Txt実人数3.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt実人数3.ShrinkToFit = True
		Me.Txt実人数3.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt実人数3.SummaryGroup = ""
		Me.Txt実人数3.Text = "999"
		Me.Txt実人数3.Top = 0.0!
		Me.Txt実人数3.Width = 0.5740157!
		'
		'Txt実人数2
		'
		Me.Txt実人数2.DataField = ""
		Me.Txt実人数2.DistinctField = ""
		Me.Txt実人数2.Height = 0.2066929!
		Me.Txt実人数2.Left = 3.10079!
		Me.Txt実人数2.MultiLine = False
		Me.Txt実人数2.Name = "Txt実人数2"
		Me.Txt実人数2.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt実人数2.ShrinkToFit = True
		Me.Txt実人数2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt実人数2.SummaryGroup = ""
		Me.Txt実人数2.Text = "999"
		Me.Txt実人数2.Top = 0.0!
		Me.Txt実人数2.Width = 0.5740157!
		'
		'Txt実人数1
		'
		Me.Txt実人数1.DataField = ""
		Me.Txt実人数1.DistinctField = ""
		Me.Txt実人数1.Height = 0.2066929!
		Me.Txt実人数1.Left = 2.526774!
		Me.Txt実人数1.MultiLine = False
		Me.Txt実人数1.Name = "Txt実人数1"
		Me.Txt実人数1.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt実人数1.ShrinkToFit = True
		Me.Txt実人数1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt実人数1.SummaryGroup = ""
		Me.Txt実人数1.Text = "999"
		Me.Txt実人数1.Top = 0.0!
		Me.Txt実人数1.Width = 0.5740157!
		'
		'Line2
		'
		Me.Line2.Height = 0.2066929!
		Me.Line2.Left = 0.03937197!
		Me.Line2.LineWeight = 2.0!
		Me.Line2.Name = "Line2"
		Me.Line2.Top = 0.0!
		Me.Line2.Width = 0.0!
		Me.Line2.X1 = 0.03937197!
		Me.Line2.X2 = 0.03937197!
		Me.Line2.Y1 = 0.0!
		Me.Line2.Y2 = 0.2066929!
		'
		'Line6
		'
		Me.Line6.Height = 0.2066929!
		Me.Line6.Left = 11.14173!
		Me.Line6.LineWeight = 2.0!
		Me.Line6.Name = "Line6"
		Me.Line6.Top = 0.0!
		Me.Line6.Width = 0.0!
		Me.Line6.X1 = 11.14173!
		Me.Line6.X2 = 11.14173!
		Me.Line6.Y1 = 0.0!
		Me.Line6.Y2 = 0.2066929!
		'
		'Line7
		'
		Me.Line7.Height = 0.0!
		Me.Line7.Left = 0.03937008!
		Me.Line7.LineWeight = 1.0!
		Me.Line7.Name = "Line7"
		Me.Line7.Top = 0.2066929!
		Me.Line7.Width = 11.10236!
		Me.Line7.X1 = 0.03937008!
		Me.Line7.X2 = 11.14173!
		Me.Line7.Y1 = 0.2066929!
		Me.Line7.Y2 = 0.2066929!
		'
		'Line8
		'
		Me.Line8.Height = 0.2066929!
		Me.Line8.Left = 2.526774!
		Me.Line8.LineWeight = 2.0!
		Me.Line8.Name = "Line8"
		Me.Line8.Top = 0.0!
		Me.Line8.Width = 0.0!
		Me.Line8.X1 = 2.526774!
		Me.Line8.X2 = 2.526774!
		Me.Line8.Y1 = 0.0!
		Me.Line8.Y2 = 0.2066929!
		'
		'Line9
		'
		Me.Line9.Height = 0.2066929!
		Me.Line9.Left = 3.10079!
		Me.Line9.LineWeight = 1.0!
		Me.Line9.Name = "Line9"
		Me.Line9.Top = 0.0!
		Me.Line9.Width = 0.0!
		Me.Line9.X1 = 3.10079!
		Me.Line9.X2 = 3.10079!
		Me.Line9.Y1 = 0.0!
		Me.Line9.Y2 = 0.2066929!
		'
		'Line10
		'
		Me.Line10.Height = 0.2066929!
		Me.Line10.Left = 3.674804!
		Me.Line10.LineWeight = 1.0!
		Me.Line10.Name = "Line10"
		Me.Line10.Top = 0.0!
		Me.Line10.Width = 0.0!
		Me.Line10.X1 = 3.674804!
		Me.Line10.X2 = 3.674804!
		Me.Line10.Y1 = 0.0!
		Me.Line10.Y2 = 0.2066929!
		'
		'Line11
		'
		Me.Line11.Height = 0.2066929!
		Me.Line11.Left = 4.24882!
		Me.Line11.LineWeight = 1.0!
		Me.Line11.Name = "Line11"
		Me.Line11.Top = 0.0!
		Me.Line11.Width = 0.0!
		Me.Line11.X1 = 4.24882!
		Me.Line11.X2 = 4.24882!
		Me.Line11.Y1 = 0.0!
		Me.Line11.Y2 = 0.2066929!
		'
		'Line12
		'
		Me.Line12.Height = 0.2066929!
		Me.Line12.Left = 4.822836!
		Me.Line12.LineWeight = 1.0!
		Me.Line12.Name = "Line12"
		Me.Line12.Top = 0.0!
		Me.Line12.Width = 0.0!
		Me.Line12.X1 = 4.822836!
		Me.Line12.X2 = 4.822836!
		Me.Line12.Y1 = 0.0!
		Me.Line12.Y2 = 0.2066929!
		'
		'Line13
		'
		Me.Line13.Height = 0.2066929!
		Me.Line13.Left = 5.39449!
		Me.Line13.LineWeight = 1.0!
		Me.Line13.Name = "Line13"
		Me.Line13.Top = 0.0!
		Me.Line13.Width = 0.0!
		Me.Line13.X1 = 5.39449!
		Me.Line13.X2 = 5.39449!
		Me.Line13.Y1 = 0.0!
		Me.Line13.Y2 = 0.2066929!
		'
		'Line14
		'
		Me.Line14.Height = 0.2066929!
		Me.Line14.Left = 5.968506!
		Me.Line14.LineWeight = 1.0!
		Me.Line14.Name = "Line14"
		Me.Line14.Top = 0.0!
		Me.Line14.Width = 0.0!
		Me.Line14.X1 = 5.968506!
		Me.Line14.X2 = 5.968506!
		Me.Line14.Y1 = 0.0!
		Me.Line14.Y2 = 0.2066929!
		'
		'Line15
		'
		Me.Line15.Height = 0.2066929!
		Me.Line15.Left = 6.542521!
		Me.Line15.LineWeight = 1.0!
		Me.Line15.Name = "Line15"
		Me.Line15.Top = 0.0!
		Me.Line15.Width = 0.0!
		Me.Line15.X1 = 6.542521!
		Me.Line15.X2 = 6.542521!
		Me.Line15.Y1 = 0.0!
		Me.Line15.Y2 = 0.2066929!
		'
		'Line16
		'
		Me.Line16.Height = 0.2066929!
		Me.Line16.Left = 7.116536!
		Me.Line16.LineWeight = 1.0!
		Me.Line16.Name = "Line16"
		Me.Line16.Top = 0.0!
		Me.Line16.Width = 0.0!
		Me.Line16.X1 = 7.116536!
		Me.Line16.X2 = 7.116536!
		Me.Line16.Y1 = 0.0!
		Me.Line16.Y2 = 0.2066929!
		'
		'Line17
		'
		Me.Line17.Height = 0.2066929!
		Me.Line17.Left = 7.690558!
		Me.Line17.LineWeight = 1.0!
		Me.Line17.Name = "Line17"
		Me.Line17.Top = 0.0!
		Me.Line17.Width = 0.0!
		Me.Line17.X1 = 7.690558!
		Me.Line17.X2 = 7.690558!
		Me.Line17.Y1 = 0.0!
		Me.Line17.Y2 = 0.2066929!
		'
		'Line18
		'
		Me.Line18.Height = 0.2066929!
		Me.Line18.Left = 8.264572!
		Me.Line18.LineWeight = 1.0!
		Me.Line18.Name = "Line18"
		Me.Line18.Top = 0.0!
		Me.Line18.Width = 0.0!
		Me.Line18.X1 = 8.264572!
		Me.Line18.X2 = 8.264572!
		Me.Line18.Y1 = 0.0!
		Me.Line18.Y2 = 0.2066929!
		'
		'Line19
		'
		Me.Line19.Height = 0.2066929!
		Me.Line19.Left = 8.838585!
		Me.Line19.LineWeight = 1.0!
		Me.Line19.Name = "Line19"
		Me.Line19.Top = 0.0!
		Me.Line19.Width = 0.0!
		Me.Line19.X1 = 8.838585!
		Me.Line19.X2 = 8.838585!
		Me.Line19.Y1 = 0.0!
		Me.Line19.Y2 = 0.2066929!
		'
		'Line20
		'
		Me.Line20.Height = 0.2066929!
		Me.Line20.Left = 9.412599!
		Me.Line20.LineWeight = 2.0!
		Me.Line20.Name = "Line20"
		Me.Line20.Top = 0.0!
		Me.Line20.Width = 0.0!
		Me.Line20.X1 = 9.412599!
		Me.Line20.X2 = 9.412599!
		Me.Line20.Y1 = 0.0!
		Me.Line20.Y2 = 0.2066929!
		'
		'Line21
		'
		Me.Line21.Height = 0.2066929!
		Me.Line21.Left = 9.98662!
		Me.Line21.LineWeight = 1.0!
		Me.Line21.Name = "Line21"
		Me.Line21.Top = 0.0!
		Me.Line21.Width = 0.0!
		Me.Line21.X1 = 9.98662!
		Me.Line21.X2 = 9.98662!
		Me.Line21.Y1 = 0.0!
		Me.Line21.Y2 = 0.2066929!
		'
		'Line22
		'
		Me.Line22.Height = 0.2066929!
		Me.Line22.Left = 10.56772!
		Me.Line22.LineWeight = 1.0!
		Me.Line22.Name = "Line22"
		Me.Line22.Top = 0.0!
		Me.Line22.Width = 0.0!
		Me.Line22.X1 = 10.56772!
		Me.Line22.X2 = 10.56772!
		Me.Line22.Y1 = 0.0!
		Me.Line22.Y2 = 0.2066929!
		'
		'Line57
		'
		Me.Line57.Height = 0.2066929!
		Me.Line57.Left = 10.56772!
		Me.Line57.LineWeight = 1.0!
		Me.Line57.Name = "Line57"
		Me.Line57.Top = 0.0!
		Me.Line57.Width = 0.5740099!
		Me.Line57.X1 = 11.14173!
		Me.Line57.X2 = 10.56772!
		Me.Line57.Y1 = 0.0!
		Me.Line57.Y2 = 0.2066929!
		'
		'PageFooter
		'
		Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Shape2, Me.Txt最大ページ, Me.Txt現在ページ, Me.TextBox13, Me.Label20, Me.TxtJigyosho})
		Me.PageFooter.Height = 0.3149606!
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
		Me.Shape2.Top = 0.03937008!
		Me.Shape2.Width = 11.1811!
		'
		'Txt最大ページ
		'
		Me.Txt最大ページ.Height = 0.1771654!
		Me.Txt最大ページ.Left = 5.550592!
		Me.Txt最大ページ.Name = "Txt最大ページ"
		Me.Txt最大ページ.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: midd" &
	"le"
		Me.Txt最大ページ.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
		Me.Txt最大ページ.Text = Nothing
		Me.Txt最大ページ.Top = 0.08858289!
		Me.Txt最大ページ.Width = 0.1669292!
		'
		'Txt現在ページ
		'
		Me.Txt現在ページ.Height = 0.1771654!
		Me.Txt現在ページ.Left = 5.227365!
		Me.Txt現在ページ.Name = "Txt現在ページ"
		Me.Txt現在ページ.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: right; vertical-align: mid" &
	"dle; ddo-char-set: 128"
		Me.Txt現在ページ.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
		Me.Txt現在ページ.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
		Me.Txt現在ページ.Text = Nothing
		Me.Txt現在ページ.Top = 0.08858289!
		Me.Txt現在ページ.Width = 0.1669292!
		'
		'TextBox13
		'
		Me.TextBox13.Height = 0.1771654!
		Me.TextBox13.Left = 5.394293!
		Me.TextBox13.Name = "TextBox13"
		Me.TextBox13.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: mid" &
	"dle"
		Me.TextBox13.Text = "/"
		Me.TextBox13.Top = 0.08858289!
		Me.TextBox13.Width = 0.1562982!
		'
		'Label20
		'
		Me.Label20.Height = 0.1979167!
		Me.Label20.HyperLink = Nothing
		Me.Label20.Left = 9.881887!
		Me.Label20.Name = "Label20"
		Me.Label20.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
		Me.Label20.Style = "text-align: right"
		Me.Label20.Text = "利用状況推移表"
		Me.Label20.Top = 0.08858289!
		Me.Label20.Width = 1.299212!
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
		Me.TxtJigyosho.Style = "color: Black; vertical-align: middle; white-space: nowrap; ddo-shrink-to-fit: true;" &
	" ddo-wrap-mode: nowrap"
		Me.TxtJigyosho.SummaryGroup = ""
		Me.TxtJigyosho.Text = "事業所名"
		Me.TxtJigyosho.Top = 0.08858289!
		Me.TxtJigyosho.Width = 4.84252!
		'
		'ReportHeader1
		'
		Me.ReportHeader1.Height = 0.0!
		Me.ReportHeader1.Name = "ReportHeader1"
		'
		'ReportFooter1
		'
		Me.ReportFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.Txt総合計平均, Me.Txt総合計合計, Me.Txt総合計12, Me.Txt総合計11, Me.Txt総合計10, Me.Txt総合計9, Me.Txt総合計8, Me.Txt総合計7, Me.Txt総合計6, Me.Txt総合計5, Me.Txt総合計4, Me.Txt総合計3, Me.Txt総合計2, Me.Txt総合計1, Me.Line23, Me.Line24, Me.Line25, Me.Line26, Me.Line27, Me.Line28, Me.Line29, Me.Line30, Me.Line31, Me.Line32, Me.Line33, Me.Line34, Me.Line36, Me.Line37, Me.Line38, Me.Line39, Me.Line54, Me.Line55, Me.Line56})
		Me.ReportFooter1.Height = 0.2074803!
		Me.ReportFooter1.Name = "ReportFooter1"
		'
		'Label3
		'
		Me.Label3.Height = 0.2066929!
		Me.Label3.HyperLink = Nothing
		Me.Label3.Left = 0.03937006!
		Me.Label3.Name = "Label3"
		Me.Label3.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Label3.Style = ""
		Me.Label3.Text = "利用実人数：総合計"
		Me.Label3.Top = 0.0!
		Me.Label3.Width = 2.487401!
		'
		'Txt総合計平均
		'
		Me.Txt総合計平均.DataField = ""
		Me.Txt総合計平均.DistinctField = ""
		Me.Txt総合計平均.Height = 0.2066929!
		Me.Txt総合計平均.Left = 9.993707!
		Me.Txt総合計平均.MultiLine = False
		Me.Txt総合計平均.Name = "Txt総合計平均"
		Me.Txt総合計平均.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt総合計平均.ShrinkToFit = True
		Me.Txt総合計平均.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt総合計平均.SummaryGroup = ""
		Me.Txt総合計平均.Text = "999.9"
		Me.Txt総合計平均.Top = 0.0!
		Me.Txt総合計平均.Width = 0.5740157!
		'
		'Txt総合計合計
		'
		Me.Txt総合計合計.DataField = ""
		Me.Txt総合計合計.DistinctField = ""
		Me.Txt総合計合計.Height = 0.2066929!
		Me.Txt総合計合計.Left = 9.412602!
		Me.Txt総合計合計.MultiLine = False
		Me.Txt総合計合計.Name = "Txt総合計合計"
		Me.Txt総合計合計.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt総合計合計.ShrinkToFit = True
		Me.Txt総合計合計.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt総合計合計.SummaryGroup = ""
		Me.Txt総合計合計.Text = "999"
		Me.Txt総合計合計.Top = 0.0!
		Me.Txt総合計合計.Width = 0.5740157!
		'
		'Txt総合計12
		'
		Me.Txt総合計12.DataField = ""
		Me.Txt総合計12.DistinctField = ""
		Me.Txt総合計12.Height = 0.2066929!
		Me.Txt総合計12.Left = 8.838581!
		Me.Txt総合計12.MultiLine = False
		Me.Txt総合計12.Name = "Txt総合計12"
		Me.Txt総合計12.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt総合計12.ShrinkToFit = True
		Me.Txt総合計12.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt総合計12.SummaryGroup = ""
		Me.Txt総合計12.Text = "999"
		Me.Txt総合計12.Top = 0.0!
		Me.Txt総合計12.Width = 0.5740157!
		'
		'Txt総合計11
		'
		Me.Txt総合計11.DataField = ""
		Me.Txt総合計11.DistinctField = ""
		Me.Txt総合計11.Height = 0.2066929!
		Me.Txt総合計11.Left = 8.264568!
		Me.Txt総合計11.MultiLine = False
		Me.Txt総合計11.Name = "Txt総合計11"
		Me.Txt総合計11.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt総合計11.ShrinkToFit = True
		Me.Txt総合計11.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt総合計11.SummaryGroup = ""
		Me.Txt総合計11.Text = "999"
		Me.Txt総合計11.Top = 0.0!
		Me.Txt総合計11.Width = 0.5740157!
		'
		'Txt総合計10
		'
		Me.Txt総合計10.DataField = ""
		Me.Txt総合計10.DistinctField = ""
		Me.Txt総合計10.Height = 0.2066929!
		Me.Txt総合計10.Left = 7.690554!
		Me.Txt総合計10.MultiLine = False
		Me.Txt総合計10.Name = "Txt総合計10"
		Me.Txt総合計10.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt総合計10.ShrinkToFit = True
		Me.Txt総合計10.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt総合計10.SummaryGroup = ""
		Me.Txt総合計10.Text = "999"
		Me.Txt総合計10.Top = 0.0!
		Me.Txt総合計10.Width = 0.5740157!
		'
		'Txt総合計9
		'
		Me.Txt総合計9.DataField = ""
		Me.Txt総合計9.DistinctField = ""
		Me.Txt総合計9.Height = 0.2066929!
		Me.Txt総合計9.Left = 7.116532!
		Me.Txt総合計9.MultiLine = False
		Me.Txt総合計9.Name = "Txt総合計9"
		Me.Txt総合計9.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt総合計9.ShrinkToFit = True
		Me.Txt総合計9.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt総合計9.SummaryGroup = ""
		Me.Txt総合計9.Text = "999"
		Me.Txt総合計9.Top = 0.0!
		Me.Txt総合計9.Width = 0.5740157!
		'
		'Txt総合計8
		'
		Me.Txt総合計8.DataField = ""
		Me.Txt総合計8.DistinctField = ""
		Me.Txt総合計8.Height = 0.2066929!
		Me.Txt総合計8.Left = 6.542519!
		Me.Txt総合計8.MultiLine = False
		Me.Txt総合計8.Name = "Txt総合計8"
		Me.Txt総合計8.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt総合計8.ShrinkToFit = True
		Me.Txt総合計8.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt総合計8.SummaryGroup = ""
		Me.Txt総合計8.Text = "999"
		Me.Txt総合計8.Top = 0.0!
		Me.Txt総合計8.Width = 0.5740157!
		'
		'Txt総合計7
		'
		Me.Txt総合計7.DataField = ""
		Me.Txt総合計7.DistinctField = ""
		Me.Txt総合計7.Height = 0.2066929!
		Me.Txt総合計7.Left = 5.968504!
		Me.Txt総合計7.MultiLine = False
		Me.Txt総合計7.Name = "Txt総合計7"
		Me.Txt総合計7.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt総合計7.ShrinkToFit = True
		Me.Txt総合計7.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt総合計7.SummaryGroup = ""
		Me.Txt総合計7.Text = "999"
		Me.Txt総合計7.Top = 0.0!
		Me.Txt総合計7.Width = 0.5740157!
		'
		'Txt総合計6
		'
		Me.Txt総合計6.DataField = ""
		Me.Txt総合計6.DistinctField = ""
		Me.Txt総合計6.Height = 0.2066929!
		Me.Txt総合計6.Left = 5.394488!
		Me.Txt総合計6.MultiLine = False
		Me.Txt総合計6.Name = "Txt総合計6"
		Me.Txt総合計6.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt総合計6.ShrinkToFit = True
		Me.Txt総合計6.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt総合計6.SummaryGroup = ""
		Me.Txt総合計6.Text = "999"
		Me.Txt総合計6.Top = 0.0!
		Me.Txt総合計6.Width = 0.5740157!
		'
		'Txt総合計5
		'
		Me.Txt総合計5.DataField = ""
		Me.Txt総合計5.DistinctField = ""
		Me.Txt総合計5.Height = 0.2066929!
		Me.Txt総合計5.Left = 4.820472!
		Me.Txt総合計5.MultiLine = False
		Me.Txt総合計5.Name = "Txt総合計5"
		Me.Txt総合計5.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt総合計5.ShrinkToFit = True
		Me.Txt総合計5.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt総合計5.SummaryGroup = ""
		Me.Txt総合計5.Text = "999"
		Me.Txt総合計5.Top = 0.0!
		Me.Txt総合計5.Width = 0.5740157!
		'
		'Txt総合計4
		'
		Me.Txt総合計4.DataField = ""
		Me.Txt総合計4.DistinctField = ""
		Me.Txt総合計4.Height = 0.2066929!
		Me.Txt総合計4.Left = 4.248818!
		Me.Txt総合計4.MultiLine = False
		Me.Txt総合計4.Name = "Txt総合計4"
		Me.Txt総合計4.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt総合計4.ShrinkToFit = True
		Me.Txt総合計4.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt総合計4.SummaryGroup = ""
		Me.Txt総合計4.Text = "999"
		Me.Txt総合計4.Top = 0.0!
		Me.Txt総合計4.Width = 0.5740157!
		'
		'Txt総合計3
		'
		Me.Txt総合計3.DataField = ""
		Me.Txt総合計3.DistinctField = ""
		Me.Txt総合計3.Height = 0.2066929!
		Me.Txt総合計3.Left = 3.674802!
		Me.Txt総合計3.MultiLine = False
		Me.Txt総合計3.Name = "Txt総合計3"
		Me.Txt総合計3.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt総合計3.ShrinkToFit = True
		Me.Txt総合計3.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt総合計3.SummaryGroup = ""
		Me.Txt総合計3.Text = "999"
		Me.Txt総合計3.Top = 0.0!
		Me.Txt総合計3.Width = 0.5740157!
		'
		'Txt総合計2
		'
		Me.Txt総合計2.DataField = ""
		Me.Txt総合計2.DistinctField = ""
		Me.Txt総合計2.Height = 0.2066929!
		Me.Txt総合計2.Left = 3.100789!
		Me.Txt総合計2.MultiLine = False
		Me.Txt総合計2.Name = "Txt総合計2"
		Me.Txt総合計2.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt総合計2.ShrinkToFit = True
		Me.Txt総合計2.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt総合計2.SummaryGroup = ""
		Me.Txt総合計2.Text = "999"
		Me.Txt総合計2.Top = 0.0!
		Me.Txt総合計2.Width = 0.5740157!
		'
		'Txt総合計1
		'
		Me.Txt総合計1.DataField = ""
		Me.Txt総合計1.DistinctField = ""
		Me.Txt総合計1.Height = 0.2066929!
		Me.Txt総合計1.Left = 2.526772!
		Me.Txt総合計1.MultiLine = False
		Me.Txt総合計1.Name = "Txt総合計1"
		Me.Txt総合計1.Padding = New GrapeCity.ActiveReports.PaddingEx(2, 0, 2, 0)
		Me.Txt総合計1.ShrinkToFit = True
		Me.Txt総合計1.Style = "color: Black; text-align: right; vertical-align: middle; white-space: nowrap; ddo-s" &
	"hrink-to-fit: true; ddo-wrap-mode: nowrap"
		Me.Txt総合計1.SummaryGroup = ""
		Me.Txt総合計1.Text = "999"
		Me.Txt総合計1.Top = 0.0!
		Me.Txt総合計1.Width = 0.5740157!
		'
		'Line23
		'
		Me.Line23.Height = 0.2066929!
		Me.Line23.Left = 0.03937008!
		Me.Line23.LineWeight = 2.0!
		Me.Line23.Name = "Line23"
		Me.Line23.Top = 0.0!
		Me.Line23.Width = 0.0!
		Me.Line23.X1 = 0.03937008!
		Me.Line23.X2 = 0.03937008!
		Me.Line23.Y1 = 0.0!
		Me.Line23.Y2 = 0.2066929!
		'
		'Line24
		'
		Me.Line24.Height = 0.2066929!
		Me.Line24.Left = 11.14173!
		Me.Line24.LineWeight = 2.0!
		Me.Line24.Name = "Line24"
		Me.Line24.Top = 0.0!
		Me.Line24.Width = 0.0!
		Me.Line24.X1 = 11.14173!
		Me.Line24.X2 = 11.14173!
		Me.Line24.Y1 = 0.0!
		Me.Line24.Y2 = 0.2066929!
		'
		'Line25
		'
		Me.Line25.Height = 0.0!
		Me.Line25.Left = 0.0393682!
		Me.Line25.LineWeight = 2.0!
		Me.Line25.Name = "Line25"
		Me.Line25.Top = 0.2066929!
		Me.Line25.Width = 11.10236!
		Me.Line25.X1 = 0.0393682!
		Me.Line25.X2 = 11.14173!
		Me.Line25.Y1 = 0.2066929!
		Me.Line25.Y2 = 0.2066929!
		'
		'Line26
		'
		Me.Line26.Height = 0.2066929!
		Me.Line26.Left = 2.526772!
		Me.Line26.LineWeight = 2.0!
		Me.Line26.Name = "Line26"
		Me.Line26.Top = 0.0!
		Me.Line26.Width = 0.0!
		Me.Line26.X1 = 2.526772!
		Me.Line26.X2 = 2.526772!
		Me.Line26.Y1 = 0.0!
		Me.Line26.Y2 = 0.2066929!
		'
		'Line27
		'
		Me.Line27.Height = 0.2066929!
		Me.Line27.Left = 3.100789!
		Me.Line27.LineWeight = 1.0!
		Me.Line27.Name = "Line27"
		Me.Line27.Top = 0.0!
		Me.Line27.Width = 0.0!
		Me.Line27.X1 = 3.100789!
		Me.Line27.X2 = 3.100789!
		Me.Line27.Y1 = 0.0!
		Me.Line27.Y2 = 0.2066929!
		'
		'Line28
		'
		Me.Line28.Height = 0.2066929!
		Me.Line28.Left = 3.674802!
		Me.Line28.LineWeight = 1.0!
		Me.Line28.Name = "Line28"
		Me.Line28.Top = 0.0!
		Me.Line28.Width = 0.0!
		Me.Line28.X1 = 3.674802!
		Me.Line28.X2 = 3.674802!
		Me.Line28.Y1 = 0.0!
		Me.Line28.Y2 = 0.2066929!
		'
		'Line29
		'
		Me.Line29.Height = 0.2066929!
		Me.Line29.Left = 4.248818!
		Me.Line29.LineWeight = 1.0!
		Me.Line29.Name = "Line29"
		Me.Line29.Top = 0.0!
		Me.Line29.Width = 0.0!
		Me.Line29.X1 = 4.248818!
		Me.Line29.X2 = 4.248818!
		Me.Line29.Y1 = 0.0!
		Me.Line29.Y2 = 0.2066929!
		'
		'Line30
		'
		Me.Line30.Height = 0.2066929!
		Me.Line30.Left = 4.822834!
		Me.Line30.LineWeight = 1.0!
		Me.Line30.Name = "Line30"
		Me.Line30.Top = 0.0!
		Me.Line30.Width = 0.0!
		Me.Line30.X1 = 4.822834!
		Me.Line30.X2 = 4.822834!
		Me.Line30.Y1 = 0.0!
		Me.Line30.Y2 = 0.2066929!
		'
		'Line31
		'
		Me.Line31.Height = 0.2066929!
		Me.Line31.Left = 5.394488!
		Me.Line31.LineWeight = 1.0!
		Me.Line31.Name = "Line31"
		Me.Line31.Top = 0.0!
		Me.Line31.Width = 0.0!
		Me.Line31.X1 = 5.394488!
		Me.Line31.X2 = 5.394488!
		Me.Line31.Y1 = 0.0!
		Me.Line31.Y2 = 0.2066929!
		'
		'Line32
		'
		Me.Line32.Height = 0.2066929!
		Me.Line32.Left = 5.968504!
		Me.Line32.LineWeight = 1.0!
		Me.Line32.Name = "Line32"
		Me.Line32.Top = 0.0!
		Me.Line32.Width = 0.0!
		Me.Line32.X1 = 5.968504!
		Me.Line32.X2 = 5.968504!
		Me.Line32.Y1 = 0.0!
		Me.Line32.Y2 = 0.2066929!
		'
		'Line33
		'
		Me.Line33.Height = 0.2066929!
		Me.Line33.Left = 6.542519!
		Me.Line33.LineWeight = 1.0!
		Me.Line33.Name = "Line33"
		Me.Line33.Top = 0.0!
		Me.Line33.Width = 0.0!
		Me.Line33.X1 = 6.542519!
		Me.Line33.X2 = 6.542519!
		Me.Line33.Y1 = 0.0!
		Me.Line33.Y2 = 0.2066929!
		'
		'Line34
		'
		Me.Line34.Height = 0.2066929!
		Me.Line34.Left = 7.116532!
		Me.Line34.LineWeight = 1.0!
		Me.Line34.Name = "Line34"
		Me.Line34.Top = 0.0!
		Me.Line34.Width = 0.0!
		Me.Line34.X1 = 7.116532!
		Me.Line34.X2 = 7.116532!
		Me.Line34.Y1 = 0.0!
		Me.Line34.Y2 = 0.2066929!
		'
		'Line36
		'
		Me.Line36.Height = 0.2066929!
		Me.Line36.Left = 7.690554!
		Me.Line36.LineWeight = 1.0!
		Me.Line36.Name = "Line36"
		Me.Line36.Top = 0.0!
		Me.Line36.Width = 0.0!
		Me.Line36.X1 = 7.690554!
		Me.Line36.X2 = 7.690554!
		Me.Line36.Y1 = 0.0!
		Me.Line36.Y2 = 0.2066929!
		'
		'Line37
		'
		Me.Line37.Height = 0.2066929!
		Me.Line37.Left = 8.264568!
		Me.Line37.LineWeight = 1.0!
		Me.Line37.Name = "Line37"
		Me.Line37.Top = 0.0!
		Me.Line37.Width = 0.0!
		Me.Line37.X1 = 8.264568!
		Me.Line37.X2 = 8.264568!
		Me.Line37.Y1 = 0.0!
		Me.Line37.Y2 = 0.2066929!
		'
		'Line38
		'
		Me.Line38.Height = 0.2066929!
		Me.Line38.Left = 8.838581!
		Me.Line38.LineWeight = 1.0!
		Me.Line38.Name = "Line38"
		Me.Line38.Top = 0.0!
		Me.Line38.Width = 0.0!
		Me.Line38.X1 = 8.838581!
		Me.Line38.X2 = 8.838581!
		Me.Line38.Y1 = 0.0!
		Me.Line38.Y2 = 0.2066929!
		'
		'Line39
		'
		Me.Line39.Height = 0.2066929!
		Me.Line39.Left = 9.412595!
		Me.Line39.LineWeight = 2.0!
		Me.Line39.Name = "Line39"
		Me.Line39.Top = 0.0!
		Me.Line39.Width = 0.0!
		Me.Line39.X1 = 9.412595!
		Me.Line39.X2 = 9.412595!
		Me.Line39.Y1 = 0.0!
		Me.Line39.Y2 = 0.2066929!
		'
		'Line54
		'
		Me.Line54.Height = 0.2066929!
		Me.Line54.Left = 9.986616!
		Me.Line54.LineWeight = 1.0!
		Me.Line54.Name = "Line54"
		Me.Line54.Top = 0.0!
		Me.Line54.Width = 0.0!
		Me.Line54.X1 = 9.986616!
		Me.Line54.X2 = 9.986616!
		Me.Line54.Y1 = 0.0!
		Me.Line54.Y2 = 0.2066929!
		'
		'Line55
		'
		Me.Line55.Height = 0.2066929!
		Me.Line55.Left = 10.56772!
		Me.Line55.LineWeight = 1.0!
		Me.Line55.Name = "Line55"
		Me.Line55.Top = 0.0!
		Me.Line55.Width = 0.0!
		Me.Line55.X1 = 10.56772!
		Me.Line55.X2 = 10.56772!
		Me.Line55.Y1 = 0.0!
		Me.Line55.Y2 = 0.2066929!
		'
		'Line56
		'
		Me.Line56.Height = 0.2066929!
		Me.Line56.Left = 10.56772!
		Me.Line56.LineWeight = 1.0!
		Me.Line56.Name = "Line56"
		Me.Line56.Top = 0.0!
		Me.Line56.Width = 0.5740099!
		Me.Line56.X1 = 11.14173!
		Me.Line56.X2 = 10.56772!
		Me.Line56.Y1 = 0.0!
		Me.Line56.Y2 = 0.2066929!
		'
		'rpt利用状況推移表_その他
		'
		Me.PageSettings.Margins.Bottom = 0.2362205!
		Me.MasterReport = False
		Me.PageSettings.Margins.Left = 0.2362205!
		Me.PageSettings.Margins.Right = 0.2362205!
		Me.PageSettings.Margins.Top = 0.2362205!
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
			"olor: Black; font-family: ""MS UI Gothic""; ddo-char-set: 128; vertical-align: midd" &
			"le", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""MS UI Gothic""; ddo-char-set: 128", "Heading1", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""MS UI Gothic""; " &
			"ddo-char-set: 128", "Heading2", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ddo-char-set: 128", "Heading3", "Normal"))
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TxtHiduke, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TxtPrintDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt対象サービス, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TxtShukeibi, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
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
		CType(Me.Txt名称, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt実人数平均, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt実人数合計, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt実人数12, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt実人数11, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt実人数10, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt実人数9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt実人数8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt実人数7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt実人数6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt実人数5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt実人数4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt実人数3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt実人数2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt実人数1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt最大ページ, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt現在ページ, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TxtJigyosho, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt総合計平均, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt総合計合計, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt総合計12, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt総合計11, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt総合計10, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt総合計9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt総合計8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt総合計7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt総合計6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt総合計5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt総合計4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt総合計3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt総合計2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Txt総合計1, System.ComponentModel.ISupportInitialize).EndInit()
	End Sub
End Class
