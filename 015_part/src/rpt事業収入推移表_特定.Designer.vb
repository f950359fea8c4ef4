Partial Class rpt事業収入推移表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'コード変更を行うには、ActiveReports デザイナを使用してください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Me.Txt介護_合計2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_合計1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_合計合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_合計12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_合計11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_合計10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_合計9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_合計8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_合計7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_合計6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_合計5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_合計4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_合計3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_合計平均 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Txt介護_利用者負担額合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_利用者負担額12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_利用者負担額11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_利用者負担額10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_利用者負担額平均 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_利用者負担額2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_利用者負担額1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_利用者負担額9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_利用者負担額8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_利用者負担額7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_利用者負担額6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_利用者負担額5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_利用者負担額4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_利用者負担額3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Txt要介護度 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_保険請求額平均 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_保険請求額2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_保険請求額3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_保険請求額4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_保険請求額5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_保険請求額6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_保険請求額7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_保険請求額8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_保険請求額9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_保険請求額10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_保険請求額11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_保険請求額12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_保険請求額合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_保険請求額1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line60 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Txt介護_公費請求額平均 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費請求額2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費請求額3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費請求額4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費請求額5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費請求額6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費請求額7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費請求額8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費請求額9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費請求額10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費請求額11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費請求額12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費請求額合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費請求額1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Txt介護_公費本人負担額平均 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費本人負担額2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費本人負担額3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費本人負担額4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費本人負担額5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費本人負担額6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費本人負担額7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費本人負担額8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費本人負担額9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費本人負担額10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費本人負担額11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費本人負担額12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費本人負担額合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt介護_公費本人負担額1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.linY1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.linY2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.linY3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.linY4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line66 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line82 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line85 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line86 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line87 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line88 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line89 = New GrapeCity.ActiveReports.SectionReportModel.Line()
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
        Me.lin介護1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lin介護2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lin介護3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lin介護4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lin介護5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lin介護6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lin介護7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lin介護8 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lin介護9 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lin介護10 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lin介護11 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lin介護12 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lin介護合計 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lin介護平均 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.TxtJigyosho = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt最大ページ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt現在ページ = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label38 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label43 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Txt外泊日数9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt外泊日数1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt外泊日数2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt外泊日数3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt外泊日数4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt外泊日数5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt外泊日数6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt外泊日数7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt外泊日数8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt外泊日数10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt外泊日数11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt外泊日数12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt外泊日数合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt外泊日数平均 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Txt利用延べ人数10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用延べ人数11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用延べ人数12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用延べ人数合計 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用延べ人数平均 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Txt利用延べ人数1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用延べ人数2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用延べ人数3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用延べ人数4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用延べ人数5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用延べ人数6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用延べ人数7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用延べ人数8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txt利用延べ人数9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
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
        Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line21 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line22 = New GrapeCity.ActiveReports.SectionReportModel.Line()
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
        Me.Txt総合計1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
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
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        Me.Line39 = New GrapeCity.ActiveReports.SectionReportModel.Line()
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
        CType(Me.Txt介護_合計2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_合計1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_合計合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_合計12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_合計11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_合計10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_合計9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_合計8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_合計7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_合計6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_合計5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_合計4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_合計3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_合計平均, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_利用者負担額合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_利用者負担額12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_利用者負担額11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_利用者負担額10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_利用者負担額平均, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_利用者負担額2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_利用者負担額1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_利用者負担額9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_利用者負担額8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_利用者負担額7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_利用者負担額6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_利用者負担額5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_利用者負担額4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_利用者負担額3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt要介護度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_保険請求額平均, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_保険請求額2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_保険請求額3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_保険請求額4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_保険請求額5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_保険請求額6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_保険請求額7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_保険請求額8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_保険請求額9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_保険請求額10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_保険請求額11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_保険請求額12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_保険請求額合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_保険請求額1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費請求額平均, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費請求額2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費請求額3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費請求額4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費請求額5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費請求額6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費請求額7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費請求額8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費請求額9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費請求額10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費請求額11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費請求額12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費請求額合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費請求額1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費本人負担額平均, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費本人負担額2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費本人負担額3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費本人負担額4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費本人負担額5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費本人負担額6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費本人負担額7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費本人負担額8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費本人負担額9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費本人負担額10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費本人負担額11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費本人負担額12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費本人負担額合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt介護_公費本人負担額1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtJigyosho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt最大ページ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt現在ページ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt外泊日数9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt外泊日数1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt外泊日数2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt外泊日数3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt外泊日数4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt外泊日数5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt外泊日数6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt外泊日数7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt外泊日数8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt外泊日数10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt外泊日数11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt外泊日数12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt外泊日数合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt外泊日数平均, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用延べ人数10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用延べ人数11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用延べ人数12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用延べ人数合計, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用延べ人数平均, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用延べ人数1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用延べ人数2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用延べ人数3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用延べ人数4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用延べ人数5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用延べ人数6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用延べ人数7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用延べ人数8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt利用延べ人数9, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Txt総合計1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PageHeader.CanGrow = False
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
        Me.Label15.Top = 0.7086614!
        Me.Label15.Width = 0.6614173!
        '
        'Label14
        '
        Me.Label14.Height = 0.1338583!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 9.73228!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Label14.Text = "合計"
        Me.Label14.Top = 0.7086614!
        Me.Label14.Width = 0.7480315!
        '
        'Lbl月12
        '
        Me.Lbl月12.DataField = ""
        Me.Lbl月12.Height = 0.1338583!
        Me.Lbl月12.HyperLink = Nothing
        Me.Lbl月12.Left = 9.070863!
        Me.Lbl月12.Name = "Lbl月12"
        Me.Lbl月12.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月12.Text = "３月"
        Me.Lbl月12.Top = 0.7086614!
        Me.Lbl月12.Width = 0.6614173!
        '
        'Lbl月11
        '
        Me.Lbl月11.DataField = ""
        Me.Lbl月11.Height = 0.1338583!
        Me.Lbl月11.HyperLink = Nothing
        Me.Lbl月11.Left = 8.409446!
        Me.Lbl月11.Name = "Lbl月11"
        Me.Lbl月11.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月11.Text = "２月"
        Me.Lbl月11.Top = 0.7086614!
        Me.Lbl月11.Width = 0.6614173!
        '
        'Lbl月10
        '
        Me.Lbl月10.DataField = ""
        Me.Lbl月10.Height = 0.1338583!
        Me.Lbl月10.HyperLink = Nothing
        Me.Lbl月10.Left = 7.748029!
        Me.Lbl月10.Name = "Lbl月10"
        Me.Lbl月10.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月10.Text = "１月"
        Me.Lbl月10.Top = 0.7086614!
        Me.Lbl月10.Width = 0.6614173!
        '
        'Lbl月9
        '
        Me.Lbl月9.DataField = ""
        Me.Lbl月9.Height = 0.1338583!
        Me.Lbl月9.HyperLink = Nothing
        Me.Lbl月9.Left = 7.086611!
        Me.Lbl月9.Name = "Lbl月9"
        Me.Lbl月9.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月9.Text = "１２月"
        Me.Lbl月9.Top = 0.7086614!
        Me.Lbl月9.Width = 0.6614173!
        '
        'Lbl月8
        '
        Me.Lbl月8.DataField = ""
        Me.Lbl月8.Height = 0.1338583!
        Me.Lbl月8.HyperLink = Nothing
        Me.Lbl月8.Left = 6.425194!
        Me.Lbl月8.Name = "Lbl月8"
        Me.Lbl月8.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月8.Text = "１１月"
        Me.Lbl月8.Top = 0.7086614!
        Me.Lbl月8.Width = 0.6614173!
        '
        'Lbl月7
        '
        Me.Lbl月7.DataField = ""
        Me.Lbl月7.Height = 0.1338583!
        Me.Lbl月7.HyperLink = Nothing
        Me.Lbl月7.Left = 5.763776!
        Me.Lbl月7.Name = "Lbl月7"
        Me.Lbl月7.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月7.Text = "１０月"
        Me.Lbl月7.Top = 0.7086614!
        Me.Lbl月7.Width = 0.6614173!
        '
        'Lbl月6
        '
        Me.Lbl月6.DataField = ""
        Me.Lbl月6.Height = 0.1338583!
        Me.Lbl月6.HyperLink = Nothing
        Me.Lbl月6.Left = 5.102359!
        Me.Lbl月6.Name = "Lbl月6"
        Me.Lbl月6.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月6.Text = "９月"
        Me.Lbl月6.Top = 0.7086614!
        Me.Lbl月6.Width = 0.6614173!
        '
        'Lbl月5
        '
        Me.Lbl月5.DataField = ""
        Me.Lbl月5.Height = 0.1338583!
        Me.Lbl月5.HyperLink = Nothing
        Me.Lbl月5.Left = 4.440941!
        Me.Lbl月5.Name = "Lbl月5"
        Me.Lbl月5.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月5.Text = "８月"
        Me.Lbl月5.Top = 0.7086614!
        Me.Lbl月5.Width = 0.6614173!
        '
        'Lbl月4
        '
        Me.Lbl月4.DataField = ""
        Me.Lbl月4.Height = 0.1338583!
        Me.Lbl月4.HyperLink = Nothing
        Me.Lbl月4.Left = 3.779524!
        Me.Lbl月4.Name = "Lbl月4"
        Me.Lbl月4.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月4.Text = "７月"
        Me.Lbl月4.Top = 0.7086614!
        Me.Lbl月4.Width = 0.6614173!
        '
        'Lbl月3
        '
        Me.Lbl月3.DataField = ""
        Me.Lbl月3.Height = 0.1338583!
        Me.Lbl月3.HyperLink = Nothing
        Me.Lbl月3.Left = 3.118106!
        Me.Lbl月3.Name = "Lbl月3"
        Me.Lbl月3.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月3.Text = "６月"
        Me.Lbl月3.Top = 0.7086614!
        Me.Lbl月3.Width = 0.6614173!
        '
        'Lbl月2
        '
        Me.Lbl月2.DataField = ""
        Me.Lbl月2.Height = 0.1338583!
        Me.Lbl月2.HyperLink = Nothing
        Me.Lbl月2.Left = 2.456689!
        Me.Lbl月2.Name = "Lbl月2"
        Me.Lbl月2.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月2.Text = "５月"
        Me.Lbl月2.Top = 0.7086614!
        Me.Lbl月2.Width = 0.6614173!
        '
        'Lbl月1
        '
        Me.Lbl月1.DataField = ""
        Me.Lbl月1.Height = 0.1338583!
        Me.Lbl月1.HyperLink = Nothing
        Me.Lbl月1.Left = 1.795272!
        Me.Lbl月1.Name = "Lbl月1"
        Me.Lbl月1.Style = "background-color: #DBDCDC; color: Black; text-align: center"
        Me.Lbl月1.Text = "４月"
        Me.Lbl月1.Top = 0.7086614!
        Me.Lbl月1.Width = 0.6614173!
        '
        'Label2
        '
        Me.Label2.Height = 0.1338583!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.03936625!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: #DBDCDC"
        Me.Label2.Text = ""
        Me.Label2.Top = 0.7086614!
        Me.Label2.Width = 1.755906!
        '
        'Label1
        '
        Me.Label1.Height = 0.2559055!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0!
        Me.Label1.MultiLine = False
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-family: ＭＳ ゴシック; font-size: 15.75pt; text-align: center; vertical-align: m" &
    "iddle"
        Me.Label1.Text = "事業収入推移表"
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
