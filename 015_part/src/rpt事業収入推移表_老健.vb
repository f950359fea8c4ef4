' Fills a yearly income-trend section report. SetControlProperty blanks every month label and text
' box, binds each detail row's month boxes 1 to 月数 and its total box to data columns, and sets the
' grouping field. At format time, the page header names each month and the group header writes
' monthly headcounts and outing days from hdデータ. The detail row derives its averages from the
' bound totals, and the group footer writes extras, grand totals and year-on-year ratios from
' ftデータ.
Imports GrapeCity.ActiveReports.SectionReportModel

''' <summary>
''' 事業収入推移表（老健・介護医療院の入所）：明細の各行を月ごとのデータの列に結び付け、グループヘッダーに利用者数と外泊日数、
''' グループフッターに付帯サービス・総合計・前年との比較、各行に合計と平均を入れる（老健短期の帳票と同じ作り）。
''' </summary>
Partial Public Class rpt事業収入推移表_老健

    ''' <summary>明細の行。部品名は "Txt" + 行 + 月（1～12）、行の合計と平均は "Txt" + 行 + "合計" / "平均"</summary>
    Private Shared ReadOnly 明細行 As String() = {
        "介護_保険請求額", "介護_利用者負担額", "介護_公費請求額", "介護_公費本人負担額", "介護_合計",
        "療養費_保険請求額", "療養費_利用者負担額", "療養費_公費請求額", "療養費_公費本人負担額", "療養費_合計",
        "食費_保険請求額", "食費_利用者負担額", "食費_公費請求額", "居住費_保険請求額", "居住費_利用者負担額", "居住費_公費請求額",
        "特定_保険請求額", "特定_利用者負担額", "特定_公費請求額", "特定_公費本人負担額", "特定_合計", "介護度_合計"}

    ''' <summary>行の期間合計のデータの列：名前が "_合計" で終わる行は行名そのもの、他は行名 + "合計"</summary>
    Private Shared Function 合計列(行 As String) As String
        ' For example, "介護_保険請求額" maps to "介護_保険請求額合計", while "介護_合計" stays as it is.
        Return If(行.EndsWith("_合計"), 行, 行 & "合計")
    End Function

    ''' <summary>
    ''' 列ずれ対応のため、月の列のデータ項目は 1～月数 だけ結び付ける（それより後の列は空欄）
    ''' </summary>
    Private Sub SetControlProperty()
        For i As Integer = 1 To 12
            ' All twelve labels are cleared because PageHeader_Format refills only 1 to 月数, so the
            ' later columns stay blank.
            CType(PageHeader.Controls("Lbl月" & i), Label).Text = ""
        Next
        For Each sec As Section In {GroupHeader1, Detail, GroupFooter1}
            For Each txt In sec.Controls.OfType(Of TextBox)()
                txt.Text = ""
                ' Header and footer boxes get preformatted strings, so only detail boxes need a
                ' numeric output format.
                If sec Is Detail Then txt.OutputFormat = "#,##0"
            Next
        Next
        ' Each change in this field starts a new header and footer pair.
        GroupHeader1.DataField = "入所短期区分"
        Lbl特別療養費.Text = If(fc.Is老健版, "特別療養費", "特別診療費")
        For Each 行 In 明細行
            For i As Integer = 1 To 月数
                Detail.Controls("Txt" & 行 & i).DataField = 行 & i
            Next
            Detail.Controls("Txt" & 行 & "合計").DataField = 合計列(行)
        Next
        Txt要介護度.DataField = "要介護度"
    End Sub

    ''' <summary>
    ''' 月ごとの利用実人数・利用延べ人数・外泊日数を hdデータ から入れ、その合計と月平均を出す
    ''' </summary>
    Private Sub GroupHeader1_Format(sender As Object, e As EventArgs) Handles GroupHeader1.Format
        ' Used only as an accumulator for the three monthly sums.
        Dim 合計 As New 事業収入推移表HDデータ
        For i As Integer = 1 To 月数
            CType(GroupHeader1.Controls("Txt利用実人数" & i), TextBox).Value = hdデータ(i).利用実人数.ToString("#,##0")
            CType(GroupHeader1.Controls("Txt利用延べ人数" & i), TextBox).Value = hdデータ(i).利用延べ人数.ToString("#,##0")
            CType(GroupHeader1.Controls("Txt外泊日数" & i), TextBox).Value = hdデータ(i).入院外泊日数.ToString("#,##0")
            合計.利用実人数 += hdデータ(i).利用実人数
            合計.利用延べ人数 += hdデータ(i).利用延べ人数
            合計.入院外泊日数 += hdデータ(i).入院外泊日数
        Next
        Txt利用実人数合計.Value = 合計.利用実人数.ToString("#,##0")
        Txt利用延べ人数合計.Value = 合計.利用延べ人数.ToString("#,##0")
        Txt外泊日数合計.Value = 合計.入院外泊日数.ToString("#,##0")
        ' The divisor is 月数, not the count of months with data, so 300 over 12 months shows
        ' "25.0".
        Txt利用実人数平均.Value = (合計.利用実人数 / 月数).ToString("#,##0.0")
        Txt利用延べ人数平均.Value = (合計.利用延べ人数 / 月数).ToString("#,##0.0")
        Txt外泊日数平均.Value = (合計.入院外泊日数 / 月数).ToString("#,##0.0")
    End Sub

    ''' <summary>
    ''' 月ごとの付帯サービス・総合計・前年合計・対前年比を ftデータ から入れ、その合計と月平均を出す（前年が 0 以下なら比は空欄）
    ''' </summary>
    Private Sub GroupFooter1_Format(sender As Object, e As EventArgs) Handles GroupFooter1.Format
        Dim 合計 As New 事業収入推移表FTデータ
        For i As Integer = 1 To 月数
            CType(GroupFooter1.Controls("Txt付帯サービス" & i), TextBox).Value = ftデータ(i).付帯サービス.ToString("#,##0")
            CType(GroupFooter1.Controls("Txt総合計" & i), TextBox).Value = ftデータ(i).合計.ToString("#,##0")
            CType(GroupFooter1.Controls("Txt前年" & i), TextBox).Value = ftデータ(i).前年合計.ToString("#,##0")
            ' For example, 1,200,000 against a prior year of 1,000,000 shows "120.0%".
            CType(GroupFooter1.Controls("Txt対前年比" & i), TextBox).Value = If(ftデータ(i).前年合計 > 0, (ftデータ(i).合計 / ftデータ(i).前年合計).ToString("0.0%"), "")
            合計.付帯サービス += ftデータ(i).付帯サービス
            合計.合計 += ftデータ(i).合計
            合計.前年合計 += ftデータ(i).前年合計
        Next
        Txt付帯サービス合計.Value = 合計.付帯サービス.ToString("#,##0")
        Txt総合計合計.Value = 合計.合計.ToString("#,##0")
        Txt前年合計.Value = 合計.前年合計.ToString("#,##0")
        Txt対前年比合計.Value = If(合計.前年合計 > 0, (合計.合計 / 合計.前年合計).ToString("0.0%"), "")
        ' Footer averages are rounded to whole units, unlike the header's one decimal place.
        Txt付帯サービス平均.Value = (合計.付帯サービス / 月数).ToString("#,##0")
        Txt総合計平均.Value = (合計.合計 / 月数).ToString("#,##0")
        Txt前年平均.Value = (合計.前年合計 / 月数).ToString("#,##0")
        ' Both averages share the divisor 月数, so their ratio equals the ratio of the totals.
        Txt対前年比平均.Value = Txt対前年比合計.Value
    End Sub

    ''' <summary>
    ''' 月の見出しはそのページの行の請求年月から
    ''' </summary>
    Private Sub PageHeader_Format(sender As Object, e As EventArgs) Handles PageHeader.Format
        For i As Integer = 1 To 月数
            ' Each label comes from the current record's "請求年月" field for that month.
            CType(PageHeader.Controls("Lbl月" & i), Label).Text = 年次報告集計資料共通.NJGetM月(Me.Fields, "請求年月" & i, True)
        Next
    End Sub

    ''' <summary>
    ''' 各行の平均は、その行の期間合計を月数で割ったもの
    ''' </summary>
    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
        For Each 行 In 明細行
            ' The row's bound period total is read back, so a total of 120,000 over 12 months
            ' shows "10,000".
            CType(Detail.Controls("Txt" & 行 & "平均"), TextBox).Value = (年次報告集計資料共通.NJGetInt(Me.Fields, 合計列(行)) / 月数).ToString("#,##0")
        Next
    End Sub

End Class
