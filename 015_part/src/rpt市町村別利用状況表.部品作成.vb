' この帳票のデザイナのコード（InitializeComponent）と明細の部品の宣言はないため、宣言した部品から作る。
' 明細の各部品は市町村別利用状況表のデータの列（保険者名、利用人数…第四段階人数）を表示し、
' 合計（TxtSum…）は同じ列の総計を表示する。
Partial Public Class rpt市町村別利用状況表
    ''' <summary>
    ''' Each box's name suffix selects its data column through 列名. For example, TxtSumKaigo1 drops
    ''' "TxtSum" to leave Kaigo1, which binds to 要介護１人数 as a grand total.
    ''' </summary>
    Private WithEvents TxtHiduke, TxtName, TxtNinzu, TxtKoseihi, TxtZennenNinzu, TxtZennenhi, TxtMan, TxtWoman,
        TxtKaigo1, TxtKaigo2, TxtKaigo3, TxtKaigo4, TxtKaigo5, TxtShien1, TxtShien2, TxtFutan1, TxtFutan2, TxtFutan3, TxtFutan4 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' Names with no entry here, such as the TxtRatio boxes, get no binding. TxtSum boxes for 構成比
    ''' and 対前年比 also get no binding or total.
    ''' </summary>
    Private Shared ReadOnly 列名 As New Dictionary(Of String, String) From {
        {"Name", "保険者名"}, {"Ninzu", "利用人数"}, {"Koseihi", "構成比"}, {"ZennenNinzu", "前年人数"}, {"Zennenhi", "対前年比"},
        {"Man", "男性人数"}, {"Woman", "女性人数"}, {"Kaigo1", "要介護１人数"}, {"Kaigo2", "要介護２人数"}, {"Kaigo3", "要介護３人数"},
        {"Kaigo4", "要介護４人数"}, {"Kaigo5", "要介護５人数"}, {"Shien1", "要支援１人数"}, {"Shien2", "要支援２人数"},
        {"Futan1", "第一段階人数"}, {"Futan2", "第二段階人数"}, {"Futan3", "第三段階人数"}, {"Futan4", "第四段階人数"}}

    Private Sub InitializeComponent()
        年次報告集計資料共通.NJ部品作成(Me, Function(名前) If(名前.StartsWith("TxtSum") OrElse 名前.StartsWith("TxtRatio"), "ReportFooter1",
                                             If({"TxtPrintDate", "TxtHiduke", "TxtService", "TxtJigyosho"}.Contains(名前), "ReportHeader1", "Detail")))
        For Each sec As GrapeCity.ActiveReports.SectionReportModel.Section In Me.Sections
            For Each txt In sec.Controls.OfType(Of GrapeCity.ActiveReports.SectionReportModel.TextBox)()
                Dim 合計 As Boolean = txt.Name.StartsWith("TxtSum")
                Dim 列 As String = Nothing
                If Not 列名.TryGetValue(txt.Name.Substring(If(合計, 6, 3)), 列) OrElse (合計 AndAlso {"構成比", "対前年比"}.Contains(列)) Then Continue For
                txt.DataField = 列
                If 合計 Then txt.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.GrandTotal
            Next
        Next
    End Sub
End Class
