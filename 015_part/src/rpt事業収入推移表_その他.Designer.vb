Partial Public Class rpt事業収入推移表_その他
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'デザイナを使用して変更できます。  
    'コード エディタを使用して変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt事業収入推移表_その他))
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Txt対象サービス = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TxtPrintDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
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
        Me.Line44 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.TxtShukeibi = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label39 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.TxtJigyosho = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt最大ページ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt現在ページ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label38 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label43 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Txt利用実人数平均 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用実人数合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用実人数12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用実人数11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用実人数10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用実人数9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用実人数8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用実人数7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用実人数6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用実人数5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用実人数4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用実人数3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用実人数2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用実人数1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line18 = New GrapeCity.ActiveReports.SectionReportModel.Line()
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
        Me.Line19 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Txt対前年比合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt対前年比12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt対前年比11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt対前年比10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt対前年比平均 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Txt対前年比1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt対前年比9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt対前年比8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt対前年比7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt対前年比6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt対前年比5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt対前年比4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt対前年比3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt対前年比2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt前年平均 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt前年2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt前年3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt前年4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt前年5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt前年6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt前年7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt前年8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt前年9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt前年10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt前年11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt前年12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt前年合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt前年1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Txt付帯サービス1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt付帯サービス2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt付帯サービス3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt付帯サービス4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt付帯サービス5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt付帯サービス6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt付帯サービス7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt付帯サービス8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt付帯サービス9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt付帯サービス10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt付帯サービス11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt付帯サービス12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt付帯サービス合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt付帯サービス平均 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line40 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line41 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line42 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line43 = New GrapeCity.ActiveReports.SectionReportModel.Line()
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
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt対象サービス, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrintDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtHiduke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtShukeibi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtJigyosho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt最大ページ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt現在ページ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用実人数平均, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用実人数合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用実人数12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用実人数11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用実人数10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用実人数9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用実人数8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用実人数7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用実人数6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用実人数5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用実人数4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用実人数3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用実人数2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用実人数1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt対前年比合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt対前年比12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt対前年比11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt対前年比10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt対前年比平均, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt対前年比1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt対前年比9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt対前年比8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt対前年比7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt対前年比6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt対前年比5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt対前年比4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt対前年比3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt対前年比2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt前年平均, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt前年2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt前年3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt前年4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt前年5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt前年6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt前年7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt前年8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt前年9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt前年10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt前年11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt前年12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt前年合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt前年1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt付帯サービス1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt付帯サービス2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt付帯サービス3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt付帯サービス4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt付帯サービス5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt付帯サービス6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt付帯サービス7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt付帯サービス8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt付帯サービス9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt付帯サービス10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt付帯サービス11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt付帯サービス12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt付帯サービス合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt付帯サービス平均, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label15, Me.Label14, Me.Lbl月12, Me.Lbl月11, Me.Lbl月10, Me.Lbl月9, Me.Lbl月8, Me.Lbl月7, Me.Lbl月6, Me.Lbl月5, Me.Lbl月4, Me.Lbl月3, Me.Lbl月2, Me.Lbl月1, Me.Label2, Me.Label1, Me.Shape1, Me.Txt対象サービス, Me.TxtPrintDate, Me.TxtHiduke, Me.Line1, Me.Line2, Me.Line3, Me.Line4, Me.Line5, Me.Line6, Me.Line7, Me.Line8, Me.Line9, Me.Line10, Me.Line11, Me.Line12, Me.Line13, Me.Line14, Me.Line15, Me.Line16, Me.Line17, Me.Line44, Me.TxtShukeibi, Me.Label39})
        Me.PageHeader.Height = 0.8425198!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label15
        '
        Me.Label15.Height = 0.1338583!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 10.48032!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Label15.Text = "平均"
        Me.Label15.Top = 0.7086611!
        Me.Label15.Width = 0.6614173!
        '
        'Label14
        '
        Me.Label14.Height = 0.1338583!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 9.732286!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Label14.Text = "合計"
        Me.Label14.Top = 0.7086611!
        Me.Label14.Width = 0.7480313!
        '
        'Lbl月12
        '
        Me.Lbl月12.Height = 0.1338583!
        Me.Lbl月12.HyperLink = Nothing
        Me.Lbl月12.Left = 9.070869!
        Me.Lbl月12.Name = "Lbl月12"
        Me.Lbl月12.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月12.Text = "３月"
        Me.Lbl月12.Top = 0.7086611!
        Me.Lbl月12.Width = 0.6614173!
        '
        'Lbl月11
        '
        Me.Lbl月11.Height = 0.1338583!
        Me.Lbl月11.HyperLink = Nothing
        Me.Lbl月11.Left = 8.409453!
        Me.Lbl月11.Name = "Lbl月11"
        Me.Lbl月11.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月11.Text = "２月"
        Me.Lbl月11.Top = 0.7086611!
        Me.Lbl月11.Width = 0.6614173!
        '
        'Lbl月10
        '
        Me.Lbl月10.Height = 0.1338583!
        Me.Lbl月10.HyperLink = Nothing
        Me.Lbl月10.Left = 7.748036!
        Me.Lbl月10.Name = "Lbl月10"
        Me.Lbl月10.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月10.Text = "１月"
        Me.Lbl月10.Top = 0.7086611!
        Me.Lbl月10.Width = 0.6614173!
        '
        'Lbl月9
        '
        Me.Lbl月9.Height = 0.1338583!
        Me.Lbl月9.HyperLink = Nothing
        Me.Lbl月9.Left = 7.08662!
        Me.Lbl月9.Name = "Lbl月9"
        Me.Lbl月9.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月9.Text = "１２月"
        Me.Lbl月9.Top = 0.7086611!
        Me.Lbl月9.Width = 0.6614173!
        '
        'Lbl月8
        '
        Me.Lbl月8.Height = 0.1338583!
        Me.Lbl月8.HyperLink = Nothing
        Me.Lbl月8.Left = 6.4252!
        Me.Lbl月8.Name = "Lbl月8"
        Me.Lbl月8.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月8.Text = "１１月"
        Me.Lbl月8.Top = 0.7086611!
        Me.Lbl月8.Width = 0.6614173!
        '
        'Lbl月7
        '
        Me.Lbl月7.Height = 0.1338583!
        Me.Lbl月7.HyperLink = Nothing
        Me.Lbl月7.Left = 5.763783!
        Me.Lbl月7.Name = "Lbl月7"
        Me.Lbl月7.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月7.Text = "１０月"
        Me.Lbl月7.Top = 0.7086611!
        Me.Lbl月7.Width = 0.6614173!
        '
        'Lbl月6
        '
        Me.Lbl月6.Height = 0.1338583!
        Me.Lbl月6.HyperLink = Nothing
        Me.Lbl月6.Left = 5.102365!
        Me.Lbl月6.Name = "Lbl月6"
        Me.Lbl月6.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月6.Text = "９月"
        Me.Lbl月6.Top = 0.7086611!
        Me.Lbl月6.Width = 0.6614173!
        '
        'Lbl月5
        '
        Me.Lbl月5.Height = 0.1338583!
        Me.Lbl月5.HyperLink = Nothing
        Me.Lbl月5.Left = 4.440947!
        Me.Lbl月5.Name = "Lbl月5"
        Me.Lbl月5.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月5.Text = "８月"
        Me.Lbl月5.Top = 0.7086611!
        Me.Lbl月5.Width = 0.6614173!
        '
        'Lbl月4
        '
        Me.Lbl月4.Height = 0.1338583!
        Me.Lbl月4.HyperLink = Nothing
        Me.Lbl月4.Left = 3.77953!
        Me.Lbl月4.Name = "Lbl月4"
        Me.Lbl月4.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月4.Text = "７月"
        Me.Lbl月4.Top = 0.7086611!
        Me.Lbl月4.Width = 0.6614173!
        '
        'Lbl月3
        '
        Me.Lbl月3.Height = 0.1338583!
        Me.Lbl月3.HyperLink = Nothing
        Me.Lbl月3.Left = 3.118112!
        Me.Lbl月3.Name = "Lbl月3"
        Me.Lbl月3.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月3.Text = "６月"
        Me.Lbl月3.Top = 0.7086611!
        Me.Lbl月3.Width = 0.6614173!
        '
        'Lbl月2
        '
        Me.Lbl月2.Height = 0.1338583!
        Me.Lbl月2.HyperLink = Nothing
        Me.Lbl月2.Left = 2.456695!
        Me.Lbl月2.Name = "Lbl月2"
        Me.Lbl月2.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月2.Text = "５月"
        Me.Lbl月2.Top = 0.7086611!
        Me.Lbl月2.Width = 0.6614173!
        '
        'Lbl月1
        '
        Me.Lbl月1.Height = 0.1338583!
        Me.Lbl月1.HyperLink = Nothing
        Me.Lbl月1.Left = 1.795278!
        Me.Lbl月1.Name = "Lbl月1"
        Me.Lbl月1.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月1.Text = "４月"
        Me.Lbl月1.Top = 0.7086611!
        Me.Lbl月1.Width = 0.6614173!
        '
        'Label2
        '
        Me.Label2.Height = 0.1338583!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.03937198!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: #DBDCDC"
        Me.Label2.Text = ""
        Me.Label2.Top = 0.7086611!
        Me.Label2.Width = 1.755906!
        '
        'Label1
        '
        Me.Label1.Height = 0.2559055!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 1.907349E-06!
        Me.Label1.MultiLine = False
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-family: ＭＳ ゴシック; font-size: 15.75pt; text-align: center; vertical-align: mi" &
    "ddle"
        Me.Label1.Text = "事業収入推移表"
        Me.Label1.Top = 0.1314961!
        Me.Label1.Width = 11.1811!
        '
        'Shape1
        '
        Me.Shape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Shape1.Height = 0.05905513!
        Me.Shape1.Left = 1.907349E-06!
        Me.Shape1.LineColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(10.0!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0.5905511!
        Me.Shape1.Width = 11.1811!
        '
        'Txt対象サービス
        '
        Me.Txt対象サービス.DistinctField = ""
        Me.Txt対象サービス.Height = 0.1968504!
        Me.Txt対象サービス.Left = 1.907349E-06!
        Me.Txt対象サービス.Name = "Txt対象サービス"
        Me.Txt対象サービス.Style = "color: Black; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertica" &
    "l-align: middle"
        Me.Txt対象サービス.SummaryGroup = ""
        Me.Txt対象サービス.Text = "対象サービス：その他保険外サービス"
        Me.Txt対象サービス.Top = 0.1968504!
        Me.Txt対象サービス.Width = 2.992126!
        '
        'TxtPrintDate
        '
        Me.TxtPrintDate.DistinctField = ""
        Me.TxtPrintDate.Height = 0.1968504!
        Me.TxtPrintDate.Left = 8.69173!
        Me.TxtPrintDate.Name = "TxtPrintDate"
        Me.TxtPrintDate.Style = "color: Black; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: right; vertica" &
    "l-align: middle"
        Me.TxtPrintDate.SummaryGroup = ""
        Me.TxtPrintDate.Text = "印刷日：平成99年99月99日"
        Me.TxtPrintDate.Top = 0.1968504!
        Me.TxtPrintDate.Width = 2.48937!
        '
        'TxtHiduke
        '
        Me.TxtHiduke.Height = 0.1980315!
        Me.TxtHiduke.Left = 1.907349E-06!
        Me.TxtHiduke.Name = "TxtHiduke"
        Me.TxtHiduke.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: middle" &
    ""
        Me.TxtHiduke.Text = "対象期間：平成99年度"
        Me.TxtHiduke.Top = 0.3937007!
        Me.TxtHiduke.Width = 2.992126!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.03937198!
        Me.Line1.LineWeight = 2.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.7086611!
        Me.Line1.Width = 11.10236!
        Me.Line1.X1 = 0.03937198!
        Me.Line1.X2 = 11.14173!
        Me.Line1.Y1 = 0.7086611!
        Me.Line1.Y2 = 0.7086611!
        '
        'Line2
        '
        Me.Line2.Height = 0.133859!
        Me.Line2.Left = 0.03937198!
        Me.Line2.LineWeight = 2.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.7086611!
        Me.Line2.Width = 0.0!
        Me.Line2.X1 = 0.03937198!
        Me.Line2.X2 = 0.03937198!
        Me.Line2.Y1 = 0.7086611!
        Me.Line2.Y2 = 0.8425201!
        '
        'Line3
        '
        Me.Line3.Height = 0.1338583!
        Me.Line3.Left = 1.795278!
        Me.Line3.LineWeight = 2.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.7086618!
        Me.Line3.Width = 0.0!
        Me.Line3.X1 = 1.795278!
        Me.Line3.X2 = 1.795278!
        Me.Line3.Y1 = 0.7086618!
        Me.Line3.Y2 = 0.8425201!
        '
        'Line4
        '
        Me.Line4.Height = 0.1338583!
        Me.Line4.Left = 2.456695!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.7086618!
        Me.Line4.Width = 0.0!
        Me.Line4.X1 = 2.456695!
        Me.Line4.X2 = 2.456695!
        Me.Line4.Y1 = 0.7086618!
        Me.Line4.Y2 = 0.8425201!
        '
        'Line5
        '
        Me.Line5.Height = 0.1338583!
        Me.Line5.Left = 3.118112!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.7086618!
        Me.Line5.Width = 0.0!
        Me.Line5.X1 = 3.118112!
        Me.Line5.X2 = 3.118112!
        Me.Line5.Y1 = 0.7086618!
        Me.Line5.Y2 = 0.8425201!
        '
        'Line6
        '
        Me.Line6.Height = 0.1338583!
        Me.Line6.Left = 3.77953!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.7086618!
        Me.Line6.Width = 0.0!
        Me.Line6.X1 = 3.77953!
        Me.Line6.X2 = 3.77953!
        Me.Line6.Y1 = 0.7086618!
        Me.Line6.Y2 = 0.8425201!
        '
        'Line7
        '
        Me.Line7.Height = 0.1338583!
        Me.Line7.Left = 4.440947!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.7086618!
        Me.Line7.Width = 0.0!
        Me.Line7.X1 = 4.440947!
        Me.Line7.X2 = 4.440947!
        Me.Line7.Y1 = 0.7086618!
        Me.Line7.Y2 = 0.8425201!
        '
        'Line8
        '
        Me.Line8.Height = 0.1338583!
        Me.Line8.Left = 5.102365!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.7086618!
        Me.Line8.Width = 0.0!
        Me.Line8.X1 = 5.102365!
        Me.Line8.X2 = 5.102365!
        Me.Line8.Y1 = 0.7086618!
        Me.Line8.Y2 = 0.8425201!
        '
        'Line9
        '
        Me.Line9.Height = 0.1338583!
        Me.Line9.Left = 5.763783!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.7086618!
        Me.Line9.Width = 0.0!
        Me.Line9.X1 = 5.763783!
        Me.Line9.X2 = 5.763783!
        Me.Line9.Y1 = 0.7086618!
        Me.Line9.Y2 = 0.8425201!
        '
        'Line10
        '
        Me.Line10.Height = 0.1338583!
        Me.Line10.Left = 6.4252!
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0.7086618!
        Me.Line10.Width = 0.0!
        Me.Line10.X1 = 6.4252!
        Me.Line10.X2 = 6.4252!
        Me.Line10.Y1 = 0.7086618!
        Me.Line10.Y2 = 0.8425201!
        '
        'Line11
        '
        Me.Line11.Height = 0.1338583!
        Me.Line11.Left = 7.08662!
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 0.7086618!
        Me.Line11.Width = 0.0!
        Me.Line11.X1 = 7.08662!
        Me.Line11.X2 = 7.08662!
        Me.Line11.Y1 = 0.7086618!
        Me.Line11.Y2 = 0.8425201!
        '
        'Line12
        '
        Me.Line12.Height = 0.1338583!
        Me.Line12.Left = 7.748036!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0.7086618!
        Me.Line12.Width = 0.0!
        Me.Line12.X1 = 7.748036!
        Me.Line12.X2 = 7.748036!
        Me.Line12.Y1 = 0.7086618!
        Me.Line12.Y2 = 0.8425201!
        '
        'Line13
        '
        Me.Line13.Height = 0.1338583!
        Me.Line13.Left = 8.409453!
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 0.7086618!
        Me.Line13.Width = 0.0!
        Me.Line13.X1 = 8.409453!
        Me.Line13.X2 = 8.409453!
        Me.Line13.Y1 = 0.7086618!
        Me.Line13.Y2 = 0.8425201!
        '
        'Line14
        '
        Me.Line14.Height = 0.1338583!
        Me.Line14.Left = 9.070869!
        Me.Line14.LineWeight = 1.0!
        Me.Line14.Name = "Line14"
        Me.Line14.Top = 0.7086618!
        Me.Line14.Width = 0.0!
        Me.Line14.X1 = 9.070869!
        Me.Line14.X2 = 9.070869!
        Me.Line14.Y1 = 0.7086618!
        Me.Line14.Y2 = 0.8425201!
        '
        'Line15
        '
        Me.Line15.Height = 0.1338583!
        Me.Line15.Left = 9.732286!
        Me.Line15.LineWeight = 1.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 0.7086618!
        Me.Line15.Width = 0.0!
        Me.Line15.X1 = 9.732286!
        Me.Line15.X2 = 9.732286!
        Me.Line15.Y1 = 0.7086618!
        Me.Line15.Y2 = 0.8425201!
        '
        'Line16
        '
        Me.Line16.Height = 0.1338583!
        Me.Line16.Left = 10.48032!
        Me.Line16.LineWeight = 1.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 0.7086618!
        Me.Line16.Width = 0.0!
        Me.Line16.X1 = 10.48032!
        Me.Line16.X2 = 10.48032!
        Me.Line16.Y1 = 0.7086618!
        Me.Line16.Y2 = 0.8425201!
        '
        'Line17
        '
        Me.Line17.Height = 0.1338583!
        Me.Line17.Left = 11.14173!
        Me.Line17.LineWeight = 2.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 0.7086618!
        Me.Line17.Width = 0.0!
        Me.Line17.X1 = 11.14173!
        Me.Line17.X2 = 11.14173!
        Me.Line17.Y1 = 0.7086618!
        Me.Line17.Y2 = 0.8425201!
        '
        'Line44
        '
        Me.Line44.Height = 0.0!
        Me.Line44.Left = 0.03937198!
        Me.Line44.LineWeight = 2.0!
        Me.Line44.Name = "Line44"
        Me.Line44.Top = 0.8425201!
        Me.Line44.Width = 11.10236!
        Me.Line44.X1 = 0.03937198!
        Me.Line44.X2 = 11.14173!
        Me.Line44.Y1 = 0.8425201!
        Me.Line44.Y2 = 0.8425201!
        '
        'TxtShukeibi
        '
        Me.TxtShukeibi.DistinctField = ""
        Me.TxtShukeibi.Height = 0.1968504!
        Me.TxtShukeibi.Left = 8.69173!
        Me.TxtShukeibi.Name = "TxtShukeibi"
        Me.TxtShukeibi.Style = "color: Black; font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: right; vertica" &
    "l-align: middle"
        Me.TxtShukeibi.SummaryGroup = ""
        Me.TxtShukeibi.Text = "集計日時：平成99年99月99日 99時99分"
        Me.TxtShukeibi.Top = 0.0!
        Me.TxtShukeibi.Width = 2.48937!
        '
        'Label39
        '
        Me.Label39.Height = 0.1968504!
        Me.Label39.HyperLink = Nothing
        Me.Label39.Left = 8.69173!
        Me.Label39.Name = "Label39"
        Me.Label39.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: right"
        Me.Label39.Text = "集計額単位：円"
        Me.Label39.Top = 0.3937007!
        Me.Label39.Width = 2.48937!
        '
        'Detail
        '
        Me.Detail.Height = 0.0!
        Me.Detail.Name = "Detail"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Shape2, Me.TxtJigyosho, Me.Txt最大ページ, Me.Txt現在ページ, Me.TextBox13, Me.Label38, Me.Label43})
        Me.PageFooter.Height = 0.5137795!
        Me.PageFooter.Name = "PageFooter"
        '
        'Shape2
        '
        Me.Shape2.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Shape2.Height = 0.01968504!
        Me.Shape2.Left = 1.430511E-06!
        Me.Shape2.LineColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(10.0!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape2.Top = 0.2317503!
        Me.Shape2.Width = 11.1811!
        '
        'TxtJigyosho
        '
        Me.TxtJigyosho.DistinctField = ""
        Me.TxtJigyosho.Height = 0.1979167!
        Me.TxtJigyosho.Left = 1.430511E-06!
        Me.TxtJigyosho.MultiLine = False
        Me.TxtJigyosho.Name = "TxtJigyosho"
        Me.TxtJigyosho.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.TxtJigyosho.ShrinkToFit = True
        Me.TxtJigyosho.Style = "color: Black; vertical-align: middle; white-space: nowrap; ddo-shrink-to-fit: true;" &
    " ddo-wrap-mode: nowrap"
        Me.TxtJigyosho.SummaryGroup = ""
        Me.TxtJigyosho.Text = "事業所名"
        Me.TxtJigyosho.Top = 0.2809629!
        Me.TxtJigyosho.Width = 4.84252!
        '
        'Txt最大ページ
        '
        Me.Txt最大ページ.Height = 0.1771654!
        Me.Txt最大ページ.Left = 5.550788!
        Me.Txt最大ページ.Name = "Txt最大ページ"
        Me.Txt最大ページ.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: left; vertical-align: midd" &
    "le"
        Me.Txt最大ページ.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Txt最大ページ.Text = Nothing
        Me.Txt最大ページ.Top = 0.2809629!
        Me.Txt最大ページ.Width = 0.1669292!
        '
        'Txt現在ページ
        '
        Me.Txt現在ページ.Height = 0.1771654!
        Me.Txt現在ページ.Left = 5.227561!
        Me.Txt現在ページ.Name = "Txt現在ページ"
        Me.Txt現在ページ.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: right; vertical-align: mid" &
    "dle; ddo-char-set: 128"
        Me.Txt現在ページ.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.Txt現在ページ.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Txt現在ページ.Text = Nothing
        Me.Txt現在ページ.Top = 0.2809629!
        Me.Txt現在ページ.Width = 0.1669292!
        '
        'TextBox13
        '
        Me.TextBox13.Height = 0.1771654!
        Me.TextBox13.Left = 5.39449!
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Style = "font-family: ＭＳ ゴシック; font-size: 9.75pt; text-align: center; vertical-align: mi" &
    "ddle"
        Me.TextBox13.Text = "/"
        Me.TextBox13.Top = 0.2809629!
        Me.TextBox13.Width = 0.1562982!
        '
        'Label38
        '
        Me.Label38.Height = 0.1979167!
        Me.Label38.HyperLink = Nothing
        Me.Label38.Left = 9.881889!
        Me.Label38.Name = "Label38"
        Me.Label38.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.Label38.Style = "text-align: right"
        Me.Label38.Text = "事業収入推移表"
        Me.Label38.Top = 0.2809629!
        Me.Label38.Width = 1.299212!
        '
        'Label43
        '
        Me.Label43.Height = 0.1968504!
        Me.Label43.HyperLink = Nothing
        Me.Label43.Left = 1.430511E-06!
        Me.Label43.Name = "Label43"
        Me.Label43.Padding = New GrapeCity.ActiveReports.PaddingEx(1, 0, 1, 0)
        Me.Label43.Style = "text-align: left"
        Me.Label43.Text = ""
        Me.Label43.Top = 0.03489991!
        Me.Label43.Width = 11.1811!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Txt利用実人数平均, Me.Txt利用実人数合計, Me.Txt利用実人数12, Me.Txt利用実人数11, Me.Txt利用実人数10, Me.Txt利用実人数9, Me.Txt利用実人数8, Me.Txt利用実人数7, Me.Txt利用実人数6, Me.Txt利用実人数5, Me.Txt利用実人数4, Me.Txt利用実人数3, Me.Txt利用実人数2, Me.Txt利用実人数1, Me.Label3, Me.Line18, Me.Line24, Me.Line25, Me.Line26, Me.Line27, Me.Line28, Me.Line29, Me.Line30, Me.Line31, Me.Line32, Me.Line33, Me.Line34, Me.Line35, Me.Line36, Me.Line37, Me.Line38, Me.Line19})
        Me.GroupHeader1.Height = 0.1377953!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Txt利用実人数平均
        '
        Me.Txt利用実人数平均.DistinctField = ""
        Me.Txt利用実人数平均.Height = 0.1338583!
        Me.Txt利用実人数平均.Left = 10.48032!
        Me.Txt利用実人数平均.MultiLine = False
        Me.Txt利用実人数平均.Name = "Txt利用実人数平均"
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
        Me.Txt利用実人数合計.DistinctField = ""
        Me.Txt利用実人数合計.Height = 0.1338583!
        Me.Txt利用実人数合計.Left = 9.732281!
        Me.Txt利用実人数合計.MultiLine = False
        Me.Txt利用実人数合計.Name = "Txt利用実人数合計"
        Me.Txt利用実人数合計.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用実人数合計.ShrinkToFit = True
        Me.Txt利用実人数合計.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用実人数合計.SummaryGroup = ""
        Me.Txt利用実人数合計.Text = "9,999,999,999"
        Me.Txt利用実人数合計.Top = 0.0!
        Me.Txt利用実人数合計.Width = 0.748032!
        '
        'Txt利用実人数12
        '
        Me.Txt利用実人数12.DistinctField = ""
        Me.Txt利用実人数12.Height = 0.1338583!
        Me.Txt利用実人数12.Left = 9.070864!
        Me.Txt利用実人数12.MultiLine = False
        Me.Txt利用実人数12.Name = "Txt利用実人数12"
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
        Me.Txt利用実人数11.DistinctField = ""
        Me.Txt利用実人数11.Height = 0.1338583!
        Me.Txt利用実人数11.Left = 8.409448!
        Me.Txt利用実人数11.MultiLine = False
        Me.Txt利用実人数11.Name = "Txt利用実人数11"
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
        Me.Txt利用実人数10.DistinctField = ""
        Me.Txt利用実人数10.Height = 0.1338583!
        Me.Txt利用実人数10.Left = 7.748031!
        Me.Txt利用実人数10.MultiLine = False
        Me.Txt利用実人数10.Name = "Txt利用実人数10"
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
        Me.Txt利用実人数9.DistinctField = ""
        Me.Txt利用実人数9.Height = 0.1338583!
        Me.Txt利用実人数9.Left = 7.086615!
        Me.Txt利用実人数9.MultiLine = False
        Me.Txt利用実人数9.Name = "Txt利用実人数9"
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
        Me.Txt利用実人数8.DistinctField = ""
        Me.Txt利用実人数8.Height = 0.1338583!
        Me.Txt利用実人数8.Left = 6.425195!
        Me.Txt利用実人数8.MultiLine = False
        Me.Txt利用実人数8.Name = "Txt利用実人数8"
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
        Me.Txt利用実人数7.DistinctField = ""
        Me.Txt利用実人数7.Height = 0.1338583!
        Me.Txt利用実人数7.Left = 5.763777!
        Me.Txt利用実人数7.MultiLine = False
        Me.Txt利用実人数7.Name = "Txt利用実人数7"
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
        Me.Txt利用実人数6.DistinctField = ""
        Me.Txt利用実人数6.Height = 0.1338583!
        Me.Txt利用実人数6.Left = 5.10236!
        Me.Txt利用実人数6.MultiLine = False
        Me.Txt利用実人数6.Name = "Txt利用実人数6"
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
        Me.Txt利用実人数5.DistinctField = ""
        Me.Txt利用実人数5.Height = 0.1338583!
        Me.Txt利用実人数5.Left = 4.440942!
        Me.Txt利用実人数5.MultiLine = False
        Me.Txt利用実人数5.Name = "Txt利用実人数5"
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
        Me.Txt利用実人数4.DistinctField = ""
        Me.Txt利用実人数4.Height = 0.1338583!
        Me.Txt利用実人数4.Left = 3.779525!
        Me.Txt利用実人数4.MultiLine = False
        Me.Txt利用実人数4.Name = "Txt利用実人数4"
        Me.Txt利用実人数4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用実人数4.ShrinkToFit = True
        Me.Txt利用実人数4.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用実人数4.SummaryGroup = ""
        Me.Txt利用実人数4.Text = "999,999,999"
        Me.Txt利用実人数4.Top = 0.0!
        Me.Txt利用実人数4.Width = 0.6614173!
        '
        'Txt利用実人数3
        '
        Me.Txt利用実人数3.DistinctField = ""
        Me.Txt利用実人数3.Height = 0.1338583!
        Me.Txt利用実人数3.Left = 3.118106!
        Me.Txt利用実人数3.MultiLine = False
        Me.Txt利用実人数3.Name = "Txt利用実人数3"
        Me.Txt利用実人数3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用実人数3.ShrinkToFit = True
        Me.Txt利用実人数3.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用実人数3.SummaryGroup = ""
        Me.Txt利用実人数3.Text = "999,999,999"
        Me.Txt利用実人数3.Top = 0.0!
        Me.Txt利用実人数3.Width = 0.6614173!
        '
        'Txt利用実人数2
        '
        Me.Txt利用実人数2.DistinctField = ""
        Me.Txt利用実人数2.Height = 0.1338583!
        Me.Txt利用実人数2.Left = 2.45669!
        Me.Txt利用実人数2.MultiLine = False
        Me.Txt利用実人数2.Name = "Txt利用実人数2"
        Me.Txt利用実人数2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用実人数2.ShrinkToFit = True
        Me.Txt利用実人数2.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用実人数2.SummaryGroup = ""
        Me.Txt利用実人数2.Text = "999,999,999"
        Me.Txt利用実人数2.Top = 0.0!
        Me.Txt利用実人数2.Width = 0.6614173!
        '
        'Txt利用実人数1
        '
        Me.Txt利用実人数1.DistinctField = ""
        Me.Txt利用実人数1.Height = 0.1338583!
        Me.Txt利用実人数1.Left = 1.795273!
        Me.Txt利用実人数1.MultiLine = False
        Me.Txt利用実人数1.Name = "Txt利用実人数1"
        Me.Txt利用実人数1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt利用実人数1.ShrinkToFit = True
        Me.Txt利用実人数1.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt利用実人数1.SummaryGroup = ""
        Me.Txt利用実人数1.Text = "999,999,999"
        Me.Txt利用実人数1.Top = 0.0!
        Me.Txt利用実人数1.Width = 0.6614173!
        '
        'Label3
        '
        Me.Label3.Height = 0.1338583!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.03936673!
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New GrapeCity.ActiveReports.PaddingEx(3, 0, 0, 0)
        Me.Label3.Style = ""
        Me.Label3.Text = "利用実人数"
        Me.Label3.Top = 0.0!
        Me.Label3.Width = 1.755906!
        '
        'Line18
        '
        Me.Line18.Height = 0.1377953!
        Me.Line18.Left = 0.03936672!
        Me.Line18.LineWeight = 2.0!
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 0.0!
        Me.Line18.Width = 0.0!
        Me.Line18.X1 = 0.03936672!
        Me.Line18.X2 = 0.03936672!
        Me.Line18.Y1 = 0.0!
        Me.Line18.Y2 = 0.1377953!
        '
        'Line24
        '
        Me.Line24.Height = 0.1377953!
        Me.Line24.Left = 1.795273!
        Me.Line24.LineWeight = 2.0!
        Me.Line24.Name = "Line24"
        Me.Line24.Top = 0.0!
        Me.Line24.Width = 0.0!
        Me.Line24.X1 = 1.795273!
        Me.Line24.X2 = 1.795273!
        Me.Line24.Y1 = 0.0!
        Me.Line24.Y2 = 0.1377953!
        '
        'Line25
        '
        Me.Line25.Height = 0.1377953!
        Me.Line25.Left = 2.45669!
        Me.Line25.LineWeight = 1.0!
        Me.Line25.Name = "Line25"
        Me.Line25.Top = 0.0!
        Me.Line25.Width = 0.0!
        Me.Line25.X1 = 2.45669!
        Me.Line25.X2 = 2.45669!
        Me.Line25.Y1 = 0.0!
        Me.Line25.Y2 = 0.1377953!
        '
        'Line26
        '
        Me.Line26.Height = 0.1377953!
        Me.Line26.Left = 3.118106!
        Me.Line26.LineWeight = 1.0!
        Me.Line26.Name = "Line26"
        Me.Line26.Top = 0.0!
        Me.Line26.Width = 0.0!
        Me.Line26.X1 = 3.118106!
        Me.Line26.X2 = 3.118106!
        Me.Line26.Y1 = 0.0!
        Me.Line26.Y2 = 0.1377953!
        '
        'Line27
        '
        Me.Line27.Height = 0.1377953!
        Me.Line27.Left = 3.779525!
        Me.Line27.LineWeight = 1.0!
        Me.Line27.Name = "Line27"
        Me.Line27.Top = 0.0!
        Me.Line27.Width = 0.0!
        Me.Line27.X1 = 3.779525!
        Me.Line27.X2 = 3.779525!
        Me.Line27.Y1 = 0.0!
        Me.Line27.Y2 = 0.1377953!
        '
        'Line28
        '
        Me.Line28.Height = 0.1377953!
        Me.Line28.Left = 4.440942!
        Me.Line28.LineWeight = 1.0!
        Me.Line28.Name = "Line28"
        Me.Line28.Top = 0.0!
        Me.Line28.Width = 0.0!
        Me.Line28.X1 = 4.440942!
        Me.Line28.X2 = 4.440942!
        Me.Line28.Y1 = 0.0!
        Me.Line28.Y2 = 0.1377953!
        '
        'Line29
        '
        Me.Line29.Height = 0.1377953!
        Me.Line29.Left = 5.10236!
        Me.Line29.LineWeight = 1.0!
        Me.Line29.Name = "Line29"
        Me.Line29.Top = 0.0!
        Me.Line29.Width = 0.0!
        Me.Line29.X1 = 5.10236!
        Me.Line29.X2 = 5.10236!
        Me.Line29.Y1 = 0.0!
        Me.Line29.Y2 = 0.1377953!
        '
        'Line30
        '
        Me.Line30.Height = 0.1377953!
        Me.Line30.Left = 5.763777!
        Me.Line30.LineWeight = 1.0!
        Me.Line30.Name = "Line30"
        Me.Line30.Top = 0.0!
        Me.Line30.Width = 0.0!
        Me.Line30.X1 = 5.763777!
        Me.Line30.X2 = 5.763777!
        Me.Line30.Y1 = 0.0!
        Me.Line30.Y2 = 0.1377953!
        '
        'Line31
        '
        Me.Line31.Height = 0.1377953!
        Me.Line31.Left = 6.425194!
        Me.Line31.LineWeight = 1.0!
        Me.Line31.Name = "Line31"
        Me.Line31.Top = 0.0!
        Me.Line31.Width = 0.0!
        Me.Line31.X1 = 6.425194!
        Me.Line31.X2 = 6.425194!
        Me.Line31.Y1 = 0.0!
        Me.Line31.Y2 = 0.1377953!
        '
        'Line32
        '
        Me.Line32.Height = 0.1377953!
        Me.Line32.Left = 7.086615!
        Me.Line32.LineWeight = 1.0!
        Me.Line32.Name = "Line32"
        Me.Line32.Top = 0.0!
        Me.Line32.Width = 0.0!
        Me.Line32.X1 = 7.086615!
        Me.Line32.X2 = 7.086615!
        Me.Line32.Y1 = 0.0!
        Me.Line32.Y2 = 0.1377953!
        '
        'Line33
        '
        Me.Line33.Height = 0.1377953!
        Me.Line33.Left = 7.748031!
        Me.Line33.LineWeight = 1.0!
        Me.Line33.Name = "Line33"
        Me.Line33.Top = 0.0!
        Me.Line33.Width = 0.0!
        Me.Line33.X1 = 7.748031!
        Me.Line33.X2 = 7.748031!
        Me.Line33.Y1 = 0.0!
        Me.Line33.Y2 = 0.1377953!
        '
        'Line34
        '
        Me.Line34.Height = 0.1377953!
        Me.Line34.Left = 8.409448!
        Me.Line34.LineWeight = 1.0!
        Me.Line34.Name = "Line34"
        Me.Line34.Top = 0.0!
        Me.Line34.Width = 0.0!
        Me.Line34.X1 = 8.409448!
        Me.Line34.X2 = 8.409448!
        Me.Line34.Y1 = 0.0!
        Me.Line34.Y2 = 0.1377953!
        '
        'Line35
        '
        Me.Line35.Height = 0.1377953!
        Me.Line35.Left = 9.070864!
        Me.Line35.LineWeight = 1.0!
        Me.Line35.Name = "Line35"
        Me.Line35.Top = 0.0!
        Me.Line35.Width = 0.0!
        Me.Line35.X1 = 9.070864!
        Me.Line35.X2 = 9.070864!
        Me.Line35.Y1 = 0.0!
        Me.Line35.Y2 = 0.1377953!
        '
        'Line36
        '
        Me.Line36.Height = 0.1377953!
        Me.Line36.Left = 9.732281!
        Me.Line36.LineWeight = 1.0!
        Me.Line36.Name = "Line36"
        Me.Line36.Top = 0.0!
        Me.Line36.Width = 0.0!
        Me.Line36.X1 = 9.732281!
        Me.Line36.X2 = 9.732281!
        Me.Line36.Y1 = 0.0!
        Me.Line36.Y2 = 0.1377953!
        '
        'Line37
        '
        Me.Line37.Height = 0.1377953!
        Me.Line37.Left = 10.48032!
        Me.Line37.LineWeight = 1.0!
        Me.Line37.Name = "Line37"
        Me.Line37.Top = 0.0!
        Me.Line37.Width = 0.0!
        Me.Line37.X1 = 10.48032!
        Me.Line37.X2 = 10.48032!
        Me.Line37.Y1 = 0.0!
        Me.Line37.Y2 = 0.1377953!
        '
        'Line38
        '
        Me.Line38.Height = 0.1377953!
        Me.Line38.Left = 11.14173!
        Me.Line38.LineWeight = 2.0!
        Me.Line38.Name = "Line38"
        Me.Line38.Top = 0.0!
        Me.Line38.Width = 0.0!
        Me.Line38.X1 = 11.14173!
        Me.Line38.X2 = 11.14173!
        Me.Line38.Y1 = 0.0!
        Me.Line38.Y2 = 0.1377953!
        '
        'Line19
        '
        Me.Line19.Height = 0.0!
        Me.Line19.Left = 0.03937008!
        Me.Line19.LineWeight = 1.0!
        Me.Line19.Name = "Line19"
        Me.Line19.Top = 0.1340224!
        Me.Line19.Width = 11.10236!
        Me.Line19.X1 = 0.03937008!
        Me.Line19.X2 = 11.14173!
        Me.Line19.Y1 = 0.1340224!
        Me.Line19.Y2 = 0.1340224!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Txt対前年比合計, Me.Txt対前年比12, Me.Txt対前年比11, Me.Txt対前年比10, Me.Txt対前年比平均, Me.Label11, Me.Txt対前年比1, Me.Txt対前年比9, Me.Txt対前年比8, Me.Txt対前年比7, Me.Txt対前年比6, Me.Txt対前年比5, Me.Txt対前年比4, Me.Txt対前年比3, Me.Txt対前年比2, Me.Txt前年平均, Me.Txt前年2, Me.Txt前年3, Me.Txt前年4, Me.Txt前年5, Me.Txt前年6, Me.Txt前年7, Me.Txt前年8, Me.Txt前年9, Me.Txt前年10, Me.Txt前年11, Me.Txt前年12, Me.Txt前年合計, Me.Txt前年1, Me.Label10, Me.Txt付帯サービス1, Me.Txt付帯サービス2, Me.Txt付帯サービス3, Me.Txt付帯サービス4, Me.Txt付帯サービス5, Me.Txt付帯サービス6, Me.Txt付帯サービス7, Me.Txt付帯サービス8, Me.Txt付帯サービス9, Me.Txt付帯サービス10, Me.Txt付帯サービス11, Me.Txt付帯サービス12, Me.Txt付帯サービス合計, Me.Txt付帯サービス平均, Me.Label8, Me.Line40, Me.Line41, Me.Line42, Me.Line43, Me.Line45, Me.Line46, Me.Line47, Me.Line48, Me.Line49, Me.Line50, Me.Line51, Me.Line52, Me.Line53, Me.Line54, Me.Line55, Me.Line56, Me.Line57, Me.Line58, Me.Line59})
        Me.GroupFooter1.Height = 0.4015748!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Txt対前年比合計
        '
        Me.Txt対前年比合計.DistinctField = ""
        Me.Txt対前年比合計.Height = 0.1338583!
        Me.Txt対前年比合計.Left = 9.732285!
        Me.Txt対前年比合計.MultiLine = False
        Me.Txt対前年比合計.Name = "Txt対前年比合計"
        Me.Txt対前年比合計.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比合計.ShrinkToFit = True
        Me.Txt対前年比合計.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比合計.SummaryGroup = ""
        Me.Txt対前年比合計.Text = "100.0%"
        Me.Txt対前年比合計.Top = 0.2677166!
        Me.Txt対前年比合計.Width = 0.748032!
        '
        'Txt対前年比12
        '
        Me.Txt対前年比12.DistinctField = ""
        Me.Txt対前年比12.Height = 0.1338583!
        Me.Txt対前年比12.Left = 9.070868!
        Me.Txt対前年比12.MultiLine = False
        Me.Txt対前年比12.Name = "Txt対前年比12"
        Me.Txt対前年比12.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比12.ShrinkToFit = True
        Me.Txt対前年比12.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比12.SummaryGroup = ""
        Me.Txt対前年比12.Text = "100.0%"
        Me.Txt対前年比12.Top = 0.2677166!
        Me.Txt対前年比12.Width = 0.6614173!
        '
        'Txt対前年比11
        '
        Me.Txt対前年比11.DistinctField = ""
        Me.Txt対前年比11.Height = 0.1338583!
        Me.Txt対前年比11.Left = 8.409451!
        Me.Txt対前年比11.MultiLine = False
        Me.Txt対前年比11.Name = "Txt対前年比11"
        Me.Txt対前年比11.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比11.ShrinkToFit = True
        Me.Txt対前年比11.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比11.SummaryGroup = ""
        Me.Txt対前年比11.Text = "100.0%"
        Me.Txt対前年比11.Top = 0.2677166!
        Me.Txt対前年比11.Width = 0.6614173!
        '
        'Txt対前年比10
        '
        Me.Txt対前年比10.DistinctField = ""
        Me.Txt対前年比10.Height = 0.1338583!
        Me.Txt対前年比10.Left = 7.748034!
        Me.Txt対前年比10.MultiLine = False
        Me.Txt対前年比10.Name = "Txt対前年比10"
        Me.Txt対前年比10.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比10.ShrinkToFit = True
        Me.Txt対前年比10.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比10.SummaryGroup = ""
        Me.Txt対前年比10.Text = "100.0%"
        Me.Txt対前年比10.Top = 0.2677166!
        Me.Txt対前年比10.Width = 0.6614173!
        '
        'Txt対前年比平均
        '
        Me.Txt対前年比平均.DistinctField = ""
        Me.Txt対前年比平均.Height = 0.1338583!
        Me.Txt対前年比平均.Left = 10.48031!
        Me.Txt対前年比平均.MultiLine = False
        Me.Txt対前年比平均.Name = "Txt対前年比平均"
        Me.Txt対前年比平均.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比平均.ShrinkToFit = True
        Me.Txt対前年比平均.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比平均.SummaryGroup = ""
        Me.Txt対前年比平均.Text = "100.0%"
        Me.Txt対前年比平均.Top = 0.2677166!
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
        Me.Label11.Top = 0.2677166!
        Me.Label11.Width = 1.755906!
        '
        'Txt対前年比1
        '
        Me.Txt対前年比1.DistinctField = ""
        Me.Txt対前年比1.Height = 0.1338583!
        Me.Txt対前年比1.Left = 1.795276!
        Me.Txt対前年比1.MultiLine = False
        Me.Txt対前年比1.Name = "Txt対前年比1"
        Me.Txt対前年比1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比1.ShrinkToFit = True
        Me.Txt対前年比1.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比1.SummaryGroup = ""
        Me.Txt対前年比1.Text = "100.0%"
        Me.Txt対前年比1.Top = 0.2677166!
        Me.Txt対前年比1.Width = 0.6614173!
        '
        'Txt対前年比9
        '
        Me.Txt対前年比9.DistinctField = ""
        Me.Txt対前年比9.Height = 0.1338583!
        Me.Txt対前年比9.Left = 7.086618!
        Me.Txt対前年比9.MultiLine = False
        Me.Txt対前年比9.Name = "Txt対前年比9"
        Me.Txt対前年比9.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比9.ShrinkToFit = True
        Me.Txt対前年比9.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比9.SummaryGroup = ""
        Me.Txt対前年比9.Text = "100.0%"
        Me.Txt対前年比9.Top = 0.2677166!
        Me.Txt対前年比9.Width = 0.6614173!
        '
        'Txt対前年比8
        '
        Me.Txt対前年比8.DistinctField = ""
        Me.Txt対前年比8.Height = 0.1338583!
        Me.Txt対前年比8.Left = 6.425197!
        Me.Txt対前年比8.MultiLine = False
        Me.Txt対前年比8.Name = "Txt対前年比8"
        Me.Txt対前年比8.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比8.ShrinkToFit = True
        Me.Txt対前年比8.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比8.SummaryGroup = ""
        Me.Txt対前年比8.Text = "100.0%"
        Me.Txt対前年比8.Top = 0.2677166!
        Me.Txt対前年比8.Width = 0.6614173!
        '
        'Txt対前年比7
        '
        Me.Txt対前年比7.DistinctField = ""
        Me.Txt対前年比7.Height = 0.1338583!
        Me.Txt対前年比7.Left = 5.763781!
        Me.Txt対前年比7.MultiLine = False
        Me.Txt対前年比7.Name = "Txt対前年比7"
        Me.Txt対前年比7.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比7.ShrinkToFit = True
        Me.Txt対前年比7.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比7.SummaryGroup = ""
        Me.Txt対前年比7.Text = "100.0%"
        Me.Txt対前年比7.Top = 0.2677166!
        Me.Txt対前年比7.Width = 0.6614173!
        '
        'Txt対前年比6
        '
        Me.Txt対前年比6.DistinctField = ""
        Me.Txt対前年比6.Height = 0.1338583!
        Me.Txt対前年比6.Left = 5.102363!
        Me.Txt対前年比6.MultiLine = False
        Me.Txt対前年比6.Name = "Txt対前年比6"
        Me.Txt対前年比6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比6.ShrinkToFit = True
        Me.Txt対前年比6.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比6.SummaryGroup = ""
        Me.Txt対前年比6.Text = "100.0%"
        Me.Txt対前年比6.Top = 0.2677166!
        Me.Txt対前年比6.Width = 0.6614173!
        '
        'Txt対前年比5
        '
        Me.Txt対前年比5.DistinctField = ""
        Me.Txt対前年比5.Height = 0.1338583!
        Me.Txt対前年比5.Left = 4.440945!
        Me.Txt対前年比5.MultiLine = False
        Me.Txt対前年比5.Name = "Txt対前年比5"
        Me.Txt対前年比5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比5.ShrinkToFit = True
        Me.Txt対前年比5.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比5.SummaryGroup = ""
        Me.Txt対前年比5.Text = "100.0%"
        Me.Txt対前年比5.Top = 0.2677166!
        Me.Txt対前年比5.Width = 0.6614173!
        '
        'Txt対前年比4
        '
        Me.Txt対前年比4.DistinctField = ""
        Me.Txt対前年比4.Height = 0.1338583!
        Me.Txt対前年比4.Left = 3.779528!
        Me.Txt対前年比4.MultiLine = False
        Me.Txt対前年比4.Name = "Txt対前年比4"
        Me.Txt対前年比4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比4.ShrinkToFit = True
        Me.Txt対前年比4.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比4.SummaryGroup = ""
        Me.Txt対前年比4.Text = "100.0%"
        Me.Txt対前年比4.Top = 0.2677166!
        Me.Txt対前年比4.Width = 0.6614173!
        '
        'Txt対前年比3
        '
        Me.Txt対前年比3.DistinctField = ""
        Me.Txt対前年比3.Height = 0.1338583!
        Me.Txt対前年比3.Left = 3.11811!
        Me.Txt対前年比3.MultiLine = False
        Me.Txt対前年比3.Name = "Txt対前年比3"
        Me.Txt対前年比3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比3.ShrinkToFit = True
        Me.Txt対前年比3.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比3.SummaryGroup = ""
        Me.Txt対前年比3.Text = "100.0%"
        Me.Txt対前年比3.Top = 0.2677166!
        Me.Txt対前年比3.Width = 0.6614173!
        '
        'Txt対前年比2
        '
        Me.Txt対前年比2.DistinctField = ""
        Me.Txt対前年比2.Height = 0.1338583!
        Me.Txt対前年比2.Left = 2.456693!
        Me.Txt対前年比2.MultiLine = False
        Me.Txt対前年比2.Name = "Txt対前年比2"
        Me.Txt対前年比2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt対前年比2.ShrinkToFit = True
        Me.Txt対前年比2.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt対前年比2.SummaryGroup = ""
        Me.Txt対前年比2.Text = "100.0%"
        Me.Txt対前年比2.Top = 0.2677166!
        Me.Txt対前年比2.Width = 0.6614173!
        '
        'Txt前年平均
        '
        Me.Txt前年平均.DistinctField = ""
        Me.Txt前年平均.Height = 0.1338583!
        Me.Txt前年平均.Left = 10.48031!
        Me.Txt前年平均.MultiLine = False
        Me.Txt前年平均.Name = "Txt前年平均"
        Me.Txt前年平均.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年平均.ShrinkToFit = True
        Me.Txt前年平均.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年平均.SummaryGroup = ""
        Me.Txt前年平均.Text = "999,999,999"
        Me.Txt前年平均.Top = 0.1338583!
        Me.Txt前年平均.Width = 0.6614173!
        '
        'Txt前年2
        '
        Me.Txt前年2.DistinctField = ""
        Me.Txt前年2.Height = 0.1338583!
        Me.Txt前年2.Left = 2.456693!
        Me.Txt前年2.MultiLine = False
        Me.Txt前年2.Name = "Txt前年2"
        Me.Txt前年2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年2.ShrinkToFit = True
        Me.Txt前年2.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年2.SummaryGroup = ""
        Me.Txt前年2.Text = "999,999,999"
        Me.Txt前年2.Top = 0.1338583!
        Me.Txt前年2.Width = 0.6614173!
        '
        'Txt前年3
        '
        Me.Txt前年3.DistinctField = ""
        Me.Txt前年3.Height = 0.1338583!
        Me.Txt前年3.Left = 3.11811!
        Me.Txt前年3.MultiLine = False
        Me.Txt前年3.Name = "Txt前年3"
        Me.Txt前年3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年3.ShrinkToFit = True
        Me.Txt前年3.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年3.SummaryGroup = ""
        Me.Txt前年3.Text = "999,999,999"
        Me.Txt前年3.Top = 0.1338583!
        Me.Txt前年3.Width = 0.6614173!
        '
        'Txt前年4
        '
        Me.Txt前年4.DistinctField = ""
        Me.Txt前年4.Height = 0.1338583!
        Me.Txt前年4.Left = 3.779528!
        Me.Txt前年4.MultiLine = False
        Me.Txt前年4.Name = "Txt前年4"
        Me.Txt前年4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年4.ShrinkToFit = True
        Me.Txt前年4.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年4.SummaryGroup = ""
        Me.Txt前年4.Text = "999,999,999"
        Me.Txt前年4.Top = 0.1338583!
        Me.Txt前年4.Width = 0.6614173!
        '
        'Txt前年5
        '
        Me.Txt前年5.DistinctField = ""
        Me.Txt前年5.Height = 0.1338583!
        Me.Txt前年5.Left = 4.440945!
        Me.Txt前年5.MultiLine = False
        Me.Txt前年5.Name = "Txt前年5"
        Me.Txt前年5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年5.ShrinkToFit = True
        Me.Txt前年5.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年5.SummaryGroup = ""
        Me.Txt前年5.Text = "999,999,999"
        Me.Txt前年5.Top = 0.1338583!
        Me.Txt前年5.Width = 0.6614173!
        '
        'Txt前年6
        '
        Me.Txt前年6.DistinctField = ""
        Me.Txt前年6.Height = 0.1338583!
        Me.Txt前年6.Left = 5.102363!
        Me.Txt前年6.MultiLine = False
        Me.Txt前年6.Name = "Txt前年6"
        Me.Txt前年6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年6.ShrinkToFit = True
        Me.Txt前年6.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年6.SummaryGroup = ""
        Me.Txt前年6.Text = "999,999,999"
        Me.Txt前年6.Top = 0.1338583!
        Me.Txt前年6.Width = 0.6614173!
        '
        'Txt前年7
        '
        Me.Txt前年7.DistinctField = ""
        Me.Txt前年7.Height = 0.1338583!
        Me.Txt前年7.Left = 5.763781!
        Me.Txt前年7.MultiLine = False
        Me.Txt前年7.Name = "Txt前年7"
        Me.Txt前年7.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年7.ShrinkToFit = True
        Me.Txt前年7.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年7.SummaryGroup = ""
        Me.Txt前年7.Text = "999,999,999"
        Me.Txt前年7.Top = 0.1338583!
        Me.Txt前年7.Width = 0.6614173!
        '
        'Txt前年8
        '
        Me.Txt前年8.DistinctField = ""
        Me.Txt前年8.Height = 0.1338583!
        Me.Txt前年8.Left = 6.425197!
        Me.Txt前年8.MultiLine = False
        Me.Txt前年8.Name = "Txt前年8"
        Me.Txt前年8.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年8.ShrinkToFit = True
        Me.Txt前年8.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年8.SummaryGroup = ""
        Me.Txt前年8.Text = "999,999,999"
        Me.Txt前年8.Top = 0.1338583!
        Me.Txt前年8.Width = 0.6614173!
        '
        'Txt前年9
        '
        Me.Txt前年9.DistinctField = ""
        Me.Txt前年9.Height = 0.1338583!
        Me.Txt前年9.Left = 7.086618!
        Me.Txt前年9.MultiLine = False
        Me.Txt前年9.Name = "Txt前年9"
        Me.Txt前年9.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年9.ShrinkToFit = True
        Me.Txt前年9.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年9.SummaryGroup = ""
        Me.Txt前年9.Text = "999,999,999"
        Me.Txt前年9.Top = 0.1338583!
        Me.Txt前年9.Width = 0.6614173!
        '
        'Txt前年10
        '
        Me.Txt前年10.DistinctField = ""
        Me.Txt前年10.Height = 0.1338583!
        Me.Txt前年10.Left = 7.748034!
        Me.Txt前年10.MultiLine = False
        Me.Txt前年10.Name = "Txt前年10"
        Me.Txt前年10.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年10.ShrinkToFit = True
        Me.Txt前年10.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年10.SummaryGroup = ""
        Me.Txt前年10.Text = "999,999,999"
        Me.Txt前年10.Top = 0.1338583!
        Me.Txt前年10.Width = 0.6614173!
        '
        'Txt前年11
        '
        Me.Txt前年11.DistinctField = ""
        Me.Txt前年11.Height = 0.1338583!
        Me.Txt前年11.Left = 8.409451!
        Me.Txt前年11.MultiLine = False
        Me.Txt前年11.Name = "Txt前年11"
        Me.Txt前年11.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年11.ShrinkToFit = True
        Me.Txt前年11.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年11.SummaryGroup = ""
        Me.Txt前年11.Text = "999,999,999"
        Me.Txt前年11.Top = 0.1338583!
        Me.Txt前年11.Width = 0.6614173!
        '
        'Txt前年12
        '
        Me.Txt前年12.DistinctField = ""
        Me.Txt前年12.Height = 0.1338583!
        Me.Txt前年12.Left = 9.070868!
        Me.Txt前年12.MultiLine = False
        Me.Txt前年12.Name = "Txt前年12"
        Me.Txt前年12.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年12.ShrinkToFit = True
        Me.Txt前年12.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年12.SummaryGroup = ""
        Me.Txt前年12.Text = "999,999,999"
        Me.Txt前年12.Top = 0.1338583!
        Me.Txt前年12.Width = 0.6614173!
        '
        'Txt前年合計
        '
        Me.Txt前年合計.DistinctField = ""
        Me.Txt前年合計.Height = 0.1338583!
        Me.Txt前年合計.Left = 9.732285!
        Me.Txt前年合計.MultiLine = False
        Me.Txt前年合計.Name = "Txt前年合計"
        Me.Txt前年合計.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年合計.ShrinkToFit = True
        Me.Txt前年合計.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年合計.SummaryGroup = ""
        Me.Txt前年合計.Text = "9,999,999,999"
        Me.Txt前年合計.Top = 0.1338583!
        Me.Txt前年合計.Width = 0.748032!
        '
        'Txt前年1
        '
        Me.Txt前年1.DistinctField = ""
        Me.Txt前年1.Height = 0.1338583!
        Me.Txt前年1.Left = 1.795276!
        Me.Txt前年1.MultiLine = False
        Me.Txt前年1.Name = "Txt前年1"
        Me.Txt前年1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt前年1.ShrinkToFit = True
        Me.Txt前年1.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt前年1.SummaryGroup = ""
        Me.Txt前年1.Text = "999,999,999"
        Me.Txt前年1.Top = 0.1338583!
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
        Me.Label10.Text = "保険外サービス（前年）"
        Me.Label10.Top = 0.1338583!
        Me.Label10.Width = 1.755906!
        '
        'Txt付帯サービス1
        '
        Me.Txt付帯サービス1.DistinctField = ""
        Me.Txt付帯サービス1.Height = 0.1338583!
        Me.Txt付帯サービス1.Left = 1.795277!
        Me.Txt付帯サービス1.MultiLine = False
        Me.Txt付帯サービス1.Name = "Txt付帯サービス1"
        Me.Txt付帯サービス1.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス1.ShrinkToFit = True
        Me.Txt付帯サービス1.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス1.SummaryGroup = ""
        Me.Txt付帯サービス1.Text = "999,999,999"
        Me.Txt付帯サービス1.Top = 0.0!
        Me.Txt付帯サービス1.Width = 0.6614173!
        '
        'Txt付帯サービス2
        '
        Me.Txt付帯サービス2.DistinctField = ""
        Me.Txt付帯サービス2.Height = 0.1338583!
        Me.Txt付帯サービス2.Left = 2.456693!
        Me.Txt付帯サービス2.MultiLine = False
        Me.Txt付帯サービス2.Name = "Txt付帯サービス2"
        Me.Txt付帯サービス2.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス2.ShrinkToFit = True
        Me.Txt付帯サービス2.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス2.SummaryGroup = ""
        Me.Txt付帯サービス2.Text = "999,999,999"
        Me.Txt付帯サービス2.Top = 0.0!
        Me.Txt付帯サービス2.Width = 0.6614173!
        '
        'Txt付帯サービス3
        '
        Me.Txt付帯サービス3.DistinctField = ""
        Me.Txt付帯サービス3.Height = 0.1338583!
        Me.Txt付帯サービス3.Left = 3.11811!
        Me.Txt付帯サービス3.MultiLine = False
        Me.Txt付帯サービス3.Name = "Txt付帯サービス3"
        Me.Txt付帯サービス3.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス3.ShrinkToFit = True
        Me.Txt付帯サービス3.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス3.SummaryGroup = ""
        Me.Txt付帯サービス3.Text = "999,999,999"
        Me.Txt付帯サービス3.Top = 0.0!
        Me.Txt付帯サービス3.Width = 0.6614173!
        '
        'Txt付帯サービス4
        '
        Me.Txt付帯サービス4.DistinctField = ""
        Me.Txt付帯サービス4.Height = 0.1338583!
        Me.Txt付帯サービス4.Left = 3.779528!
        Me.Txt付帯サービス4.MultiLine = False
        Me.Txt付帯サービス4.Name = "Txt付帯サービス4"
        Me.Txt付帯サービス4.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス4.ShrinkToFit = True
        Me.Txt付帯サービス4.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス4.SummaryGroup = ""
        Me.Txt付帯サービス4.Text = "999,999,999"
        Me.Txt付帯サービス4.Top = 0.0!
        Me.Txt付帯サービス4.Width = 0.6614173!
        '
        'Txt付帯サービス5
        '
        Me.Txt付帯サービス5.DistinctField = ""
        Me.Txt付帯サービス5.Height = 0.1338583!
        Me.Txt付帯サービス5.Left = 4.440946!
        Me.Txt付帯サービス5.MultiLine = False
        Me.Txt付帯サービス5.Name = "Txt付帯サービス5"
        Me.Txt付帯サービス5.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス5.ShrinkToFit = True
        Me.Txt付帯サービス5.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス5.SummaryGroup = ""
        Me.Txt付帯サービス5.Text = "999,999,999"
        Me.Txt付帯サービス5.Top = 0.0!
        Me.Txt付帯サービス5.Width = 0.6614173!
        '
        'Txt付帯サービス6
        '
        Me.Txt付帯サービス6.DistinctField = ""
        Me.Txt付帯サービス6.Height = 0.1338583!
        Me.Txt付帯サービス6.Left = 5.102364!
        Me.Txt付帯サービス6.MultiLine = False
        Me.Txt付帯サービス6.Name = "Txt付帯サービス6"
        Me.Txt付帯サービス6.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス6.ShrinkToFit = True
        Me.Txt付帯サービス6.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス6.SummaryGroup = ""
        Me.Txt付帯サービス6.Text = "999,999,999"
        Me.Txt付帯サービス6.Top = 0.0!
        Me.Txt付帯サービス6.Width = 0.6614173!
        '
        'Txt付帯サービス7
        '
        Me.Txt付帯サービス7.DistinctField = ""
        Me.Txt付帯サービス7.Height = 0.1338583!
        Me.Txt付帯サービス7.Left = 5.763782!
        Me.Txt付帯サービス7.MultiLine = False
        Me.Txt付帯サービス7.Name = "Txt付帯サービス7"
        Me.Txt付帯サービス7.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス7.ShrinkToFit = True
        Me.Txt付帯サービス7.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス7.SummaryGroup = ""
        Me.Txt付帯サービス7.Text = "999,999,999"
        Me.Txt付帯サービス7.Top = 0.0!
        Me.Txt付帯サービス7.Width = 0.6614173!
        '
        'Txt付帯サービス8
        '
        Me.Txt付帯サービス8.DistinctField = ""
        Me.Txt付帯サービス8.Height = 0.1338583!
        Me.Txt付帯サービス8.Left = 6.425198!
        Me.Txt付帯サービス8.MultiLine = False
        Me.Txt付帯サービス8.Name = "Txt付帯サービス8"
        Me.Txt付帯サービス8.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス8.ShrinkToFit = True
        Me.Txt付帯サービス8.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス8.SummaryGroup = ""
        Me.Txt付帯サービス8.Text = "999,999,999"
        Me.Txt付帯サービス8.Top = 0.0!
        Me.Txt付帯サービス8.Width = 0.6614173!
        '
        'Txt付帯サービス9
        '
        Me.Txt付帯サービス9.DistinctField = ""
        Me.Txt付帯サービス9.Height = 0.1338583!
        Me.Txt付帯サービス9.Left = 7.086619!
        Me.Txt付帯サービス9.MultiLine = False
        Me.Txt付帯サービス9.Name = "Txt付帯サービス9"
        Me.Txt付帯サービス9.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス9.ShrinkToFit = True
        Me.Txt付帯サービス9.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス9.SummaryGroup = ""
        Me.Txt付帯サービス9.Text = "999,999,999"
        Me.Txt付帯サービス9.Top = 0.0!
        Me.Txt付帯サービス9.Width = 0.6614173!
        '
        'Txt付帯サービス10
        '
        Me.Txt付帯サービス10.DistinctField = ""
        Me.Txt付帯サービス10.Height = 0.1338583!
        Me.Txt付帯サービス10.Left = 7.748035!
        Me.Txt付帯サービス10.MultiLine = False
        Me.Txt付帯サービス10.Name = "Txt付帯サービス10"
        Me.Txt付帯サービス10.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス10.ShrinkToFit = True
        Me.Txt付帯サービス10.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス10.SummaryGroup = ""
        Me.Txt付帯サービス10.Text = "999,999,999"
        Me.Txt付帯サービス10.Top = 0.0!
        Me.Txt付帯サービス10.Width = 0.6614173!
        '
        'Txt付帯サービス11
        '
        Me.Txt付帯サービス11.DistinctField = ""
        Me.Txt付帯サービス11.Height = 0.1338583!
        Me.Txt付帯サービス11.Left = 8.409451!
        Me.Txt付帯サービス11.MultiLine = False
        Me.Txt付帯サービス11.Name = "Txt付帯サービス11"
        Me.Txt付帯サービス11.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス11.ShrinkToFit = True
        Me.Txt付帯サービス11.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス11.SummaryGroup = ""
        Me.Txt付帯サービス11.Text = "999,999,999"
        Me.Txt付帯サービス11.Top = 0.0!
        Me.Txt付帯サービス11.Width = 0.6614173!
        '
        'Txt付帯サービス12
        '
        Me.Txt付帯サービス12.DistinctField = ""
        Me.Txt付帯サービス12.Height = 0.1338583!
        Me.Txt付帯サービス12.Left = 9.070868!
        Me.Txt付帯サービス12.MultiLine = False
        Me.Txt付帯サービス12.Name = "Txt付帯サービス12"
        Me.Txt付帯サービス12.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス12.ShrinkToFit = True
        Me.Txt付帯サービス12.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス12.SummaryGroup = ""
        Me.Txt付帯サービス12.Text = "999,999,999"
        Me.Txt付帯サービス12.Top = 0.0!
        Me.Txt付帯サービス12.Width = 0.6614173!
        '
        'Txt付帯サービス合計
        '
        Me.Txt付帯サービス合計.DistinctField = ""
        Me.Txt付帯サービス合計.Height = 0.1338583!
        Me.Txt付帯サービス合計.Left = 9.732285!
        Me.Txt付帯サービス合計.MultiLine = False
        Me.Txt付帯サービス合計.Name = "Txt付帯サービス合計"
        Me.Txt付帯サービス合計.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス合計.ShrinkToFit = True
        Me.Txt付帯サービス合計.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス合計.SummaryGroup = ""
        Me.Txt付帯サービス合計.Text = "9,999,999,999"
        Me.Txt付帯サービス合計.Top = 0.0!
        Me.Txt付帯サービス合計.Width = 0.748032!
        '
        'Txt付帯サービス平均
        '
        Me.Txt付帯サービス平均.DistinctField = ""
        Me.Txt付帯サービス平均.Height = 0.1338583!
        Me.Txt付帯サービス平均.Left = 10.48031!
        Me.Txt付帯サービス平均.MultiLine = False
        Me.Txt付帯サービス平均.Name = "Txt付帯サービス平均"
        Me.Txt付帯サービス平均.Padding = New GrapeCity.ActiveReports.PaddingEx(0, 0, 1, 0)
        Me.Txt付帯サービス平均.ShrinkToFit = True
        Me.Txt付帯サービス平均.Style = "color: Black; font-size: 9pt; text-align: right; white-space: nowrap; ddo-shrink-to" &
    "-fit: true; ddo-wrap-mode: nowrap"
        Me.Txt付帯サービス平均.SummaryGroup = ""
        Me.Txt付帯サービス平均.Text = "999,999,999"
        Me.Txt付帯サービス平均.Top = 0.0!
        Me.Txt付帯サービス平均.Width = 0.6614173!
        '
        'Label8
        '
        Me.Label8.Height = 0.1338583!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0.03937055!
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New GrapeCity.ActiveReports.PaddingEx(3, 0, 0, 0)
        Me.Label8.Style = ""
        Me.Label8.Text = "保険外サービス"
        Me.Label8.Top = 0.0!
        Me.Label8.Width = 1.755906!
        '
        'Line40
        '
        Me.Line40.Height = 0.4015748!
        Me.Line40.Left = 0.03937054!
        Me.Line40.LineWeight = 2.0!
        Me.Line40.Name = "Line40"
        Me.Line40.Top = 0.0!
        Me.Line40.Width = 0.0!
        Me.Line40.X1 = 0.03937054!
        Me.Line40.X2 = 0.03937054!
        Me.Line40.Y1 = 0.0!
        Me.Line40.Y2 = 0.4015748!
        '
        'Line41
        '
        Me.Line41.Height = 0.0!
        Me.Line41.Left = 0.03937055!
        Me.Line41.LineWeight = 1.0!
        Me.Line41.Name = "Line41"
        Me.Line41.Top = 0.1338583!
        Me.Line41.Width = 11.10236!
        Me.Line41.X1 = 0.03937055!
        Me.Line41.X2 = 11.14173!
        Me.Line41.Y1 = 0.1338583!
        Me.Line41.Y2 = 0.1338583!
        '
        'Line42
        '
        Me.Line42.Height = 0.0!
        Me.Line42.Left = 0.03937055!
        Me.Line42.LineWeight = 1.0!
        Me.Line42.Name = "Line42"
        Me.Line42.Top = 0.2677166!
        Me.Line42.Width = 11.10236!
        Me.Line42.X1 = 0.03937055!
        Me.Line42.X2 = 11.14173!
        Me.Line42.Y1 = 0.2677166!
        Me.Line42.Y2 = 0.2677166!
        '
        'Line43
        '
        Me.Line43.Height = 0.0!
        Me.Line43.Left = 0.03937055!
        Me.Line43.LineWeight = 2.0!
        Me.Line43.Name = "Line43"
        Me.Line43.Top = 0.4015748!
        Me.Line43.Width = 11.10236!
        Me.Line43.X1 = 0.03937055!
        Me.Line43.X2 = 11.14173!
        Me.Line43.Y1 = 0.4015748!
        Me.Line43.Y2 = 0.4015748!
        '
        'Line45
        '
        Me.Line45.Height = 0.4015748!
        Me.Line45.Left = 1.795277!
        Me.Line45.LineWeight = 2.0!
        Me.Line45.Name = "Line45"
        Me.Line45.Top = 0.0!
        Me.Line45.Width = 0.0!
        Me.Line45.X1 = 1.795277!
        Me.Line45.X2 = 1.795277!
        Me.Line45.Y1 = 0.0!
        Me.Line45.Y2 = 0.4015748!
        '
        'Line46
        '
        Me.Line46.Height = 0.4015748!
        Me.Line46.Left = 2.456693!
        Me.Line46.LineWeight = 1.0!
        Me.Line46.Name = "Line46"
        Me.Line46.Top = 0.0!
        Me.Line46.Width = 0.0!
        Me.Line46.X1 = 2.456693!
        Me.Line46.X2 = 2.456693!
        Me.Line46.Y1 = 0.0!
        Me.Line46.Y2 = 0.4015748!
        '
        'Line47
        '
        Me.Line47.Height = 0.4015748!
        Me.Line47.Left = 3.11811!
        Me.Line47.LineWeight = 1.0!
        Me.Line47.Name = "Line47"
        Me.Line47.Top = 0.0!
        Me.Line47.Width = 0.0!
        Me.Line47.X1 = 3.11811!
        Me.Line47.X2 = 3.11811!
        Me.Line47.Y1 = 0.0!
        Me.Line47.Y2 = 0.4015748!
        '
        'Line48
        '
        Me.Line48.Height = 0.4015748!
        Me.Line48.Left = 3.779528!
        Me.Line48.LineWeight = 1.0!
        Me.Line48.Name = "Line48"
        Me.Line48.Top = 0.0!
        Me.Line48.Width = 0.0!
        Me.Line48.X1 = 3.779528!
        Me.Line48.X2 = 3.779528!
        Me.Line48.Y1 = 0.0!
        Me.Line48.Y2 = 0.4015748!
        '
        'Line49
        '
        Me.Line49.Height = 0.4015748!
        Me.Line49.Left = 4.440946!
        Me.Line49.LineWeight = 1.0!
        Me.Line49.Name = "Line49"
        Me.Line49.Top = 0.0!
        Me.Line49.Width = 0.0!
        Me.Line49.X1 = 4.440946!
        Me.Line49.X2 = 4.440946!
        Me.Line49.Y1 = 0.0!
        Me.Line49.Y2 = 0.4015748!
        '
        'Line50
        '
        Me.Line50.Height = 0.4015748!
        Me.Line50.Left = 5.102364!
        Me.Line50.LineWeight = 1.0!
        Me.Line50.Name = "Line50"
        Me.Line50.Top = 0.0!
        Me.Line50.Width = 0.0!
        Me.Line50.X1 = 5.102364!
        Me.Line50.X2 = 5.102364!
        Me.Line50.Y1 = 0.0!
        Me.Line50.Y2 = 0.4015748!
        '
        'Line51
        '
        Me.Line51.Height = 0.4015748!
        Me.Line51.Left = 5.763781!
        Me.Line51.LineWeight = 1.0!
        Me.Line51.Name = "Line51"
        Me.Line51.Top = 0.0!
        Me.Line51.Width = 0.0!
        Me.Line51.X1 = 5.763781!
        Me.Line51.X2 = 5.763781!
        Me.Line51.Y1 = 0.0!
        Me.Line51.Y2 = 0.4015748!
        '
        'Line52
        '
        Me.Line52.Height = 0.4015748!
        Me.Line52.Left = 6.425198!
        Me.Line52.LineWeight = 1.0!
        Me.Line52.Name = "Line52"
        Me.Line52.Top = 0.0!
        Me.Line52.Width = 0.0!
        Me.Line52.X1 = 6.425198!
        Me.Line52.X2 = 6.425198!
        Me.Line52.Y1 = 0.0!
        Me.Line52.Y2 = 0.4015748!
        '
        'Line53
        '
        Me.Line53.Height = 0.4015748!
        Me.Line53.Left = 7.086619!
        Me.Line53.LineWeight = 1.0!
        Me.Line53.Name = "Line53"
        Me.Line53.Top = 0.0!
        Me.Line53.Width = 0.0!
        Me.Line53.X1 = 7.086619!
        Me.Line53.X2 = 7.086619!
        Me.Line53.Y1 = 0.0!
        Me.Line53.Y2 = 0.4015748!
        '
        'Line54
        '
        Me.Line54.Height = 0.4015748!
        Me.Line54.Left = 7.748035!
        Me.Line54.LineWeight = 1.0!
        Me.Line54.Name = "Line54"
        Me.Line54.Top = 0.0!
        Me.Line54.Width = 0.0!
        Me.Line54.X1 = 7.748035!
        Me.Line54.X2 = 7.748035!
        Me.Line54.Y1 = 0.0!
        Me.Line54.Y2 = 0.4015748!
        '
        'Line55
        '
        Me.Line55.Height = 0.4015748!
        Me.Line55.Left = 8.409451!
        Me.Line55.LineWeight = 1.0!
        Me.Line55.Name = "Line55"
        Me.Line55.Top = 0.0!
        Me.Line55.Width = 0.0!
        Me.Line55.X1 = 8.409451!
        Me.Line55.X2 = 8.409451!
        Me.Line55.Y1 = 0.0!
        Me.Line55.Y2 = 0.4015748!
        '
        'Line56
        '
        Me.Line56.Height = 0.4015748!
        Me.Line56.Left = 9.070868!
        Me.Line56.LineWeight = 1.0!
        Me.Line56.Name = "Line56"
        Me.Line56.Top = 0.0!
        Me.Line56.Width = 0.0!
        Me.Line56.X1 = 9.070868!
        Me.Line56.X2 = 9.070868!
        Me.Line56.Y1 = 0.0!
        Me.Line56.Y2 = 0.4015748!
        '
        'Line57
        '
        Me.Line57.Height = 0.4015748!
        Me.Line57.Left = 9.732285!
        Me.Line57.LineWeight = 1.0!
        Me.Line57.Name = "Line57"
        Me.Line57.Top = 0.0!
        Me.Line57.Width = 0.0!
        Me.Line57.X1 = 9.732285!
        Me.Line57.X2 = 9.732285!
        Me.Line57.Y1 = 0.0!
        Me.Line57.Y2 = 0.4015748!
        '
        'Line58
        '
        Me.Line58.Height = 0.4015748!
        Me.Line58.Left = 10.48032!
        Me.Line58.LineWeight = 1.0!
        Me.Line58.Name = "Line58"
        Me.Line58.Top = 0.0!
        Me.Line58.Width = 0.0!
        Me.Line58.X1 = 10.48032!
        Me.Line58.X2 = 10.48032!
        Me.Line58.Y1 = 0.0!
        Me.Line58.Y2 = 0.4015748!
        '
        'Line59
        '
        Me.Line59.Height = 0.4015748!
        Me.Line59.Left = 11.14173!
        Me.Line59.LineWeight = 2.0!
        Me.Line59.Name = "Line59"
        Me.Line59.Top = 0.0!
        Me.Line59.Width = 0.0!
        Me.Line59.X1 = 11.14173!
        Me.Line59.X2 = 11.14173!
        Me.Line59.Y1 = 0.0!
        Me.Line59.Y2 = 0.4015748!
        '
        'rpt事業収入推移表_その他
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black" &
            "; font-family: ""MS UI Gothic""; ddo-char-set: 128; vertical-align: middle", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; font-family: ""MS UI Gothic""; ddo-char-set: 128", "He" &
            "ading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; font-style: inherit; font-family: ""MS UI Gothic""; ddo-" &
            "char-set: 128", "Heading2", "Normal"))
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
        CType(Me.TxtJigyosho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt最大ページ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt現在ページ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt利用実人数平均, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt利用実人数合計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt利用実人数12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt利用実人数11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt利用実人数10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt利用実人数9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt利用実人数8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt利用実人数7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt利用実人数6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt利用実人数5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt利用実人数4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt利用実人数3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt利用実人数2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt利用実人数1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt対前年比合計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt対前年比12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt対前年比11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt対前年比10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt対前年比平均, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt対前年比1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt対前年比9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt対前年比8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt対前年比7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt対前年比6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt対前年比5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt対前年比4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt対前年比3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt対前年比2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt前年平均, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt前年2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt前年3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt前年4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt前年5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt前年6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt前年7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt前年8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt前年9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt前年10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt前年11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt前年12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt前年合計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt前年1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt付帯サービス1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt付帯サービス2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt付帯サービス3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt付帯サービス4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt付帯サービス5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt付帯サービス6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt付帯サービス7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt付帯サービス8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt付帯サービス9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt付帯サービス10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt付帯サービス11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt付帯サービス12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt付帯サービス合計, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt付帯サービス平均, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
