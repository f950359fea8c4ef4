' Prepares the Detail section of a monthly usage report before it runs. Every text box in that
' section is blanked, and the twelve month header labels are emptied. For each month index from 1
' to 月数, the per-month text boxes are bound to data columns whose names end in that index. The
' total boxes are then bound to columns ending in "_合計". Average, ratio and other derived boxes
' are given no column, so they stay blank unless other code writes their text.
Partial Public Class rpt利用状況推移表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Shares its naming and binding pattern with the other summary boxes: it is bound to
    ''' "月中入所人数_合計" below, while the matching 平均 box is left unbound.
    ''' </summary>
    Private WithEvents Txt月中入所人数平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt月中入所人数合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' The text must be cleared before the bindings are set. Boxes bound here are then filled from
    ''' the data source, and boxes given an empty DataField keep the blank text set in the first
    ''' loop.
    ''' </summary>
    Private Sub SetControlProperty()

        ' Only TextBox controls are blanked here, so labels and other control types in Detail keep
        ' their designed text.
        For i = 0 To Me.Detail.Controls.Count - 1
            If TypeOf Me.Detail.Controls(i) Is GrapeCity.ActiveReports.SectionReportModel.TextBox Then
                DirectCast(Me.Detail.Controls(i), GrapeCity.ActiveReports.SectionReportModel.TextBox).Text = ""
            End If
        Next

        ' All twelve header labels are cleared whatever 月数 is. Columns past 月数 therefore show no
        ' header.
        For i = 1 To 12
            DirectCast(Me.Detail.Controls("Lbl月" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.Label).Text = ""

        Next

        ' If 月数 is zero or less, no per-month control is bound. For each i up to 月数, Detail must
        ' contain every control named with that index suffix, or the cast and assignment on that
        ' name fail.
        For i = 1 To 月数

            DirectCast(Me.Detail.Controls("Lbl月" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.Label).DataField = ""
            ' Control and column names share the month suffix. For example, with i = 3,
            ' "Txt月初時の在籍人数3" is bound to column "月初時の在籍人数3".
            DirectCast(Me.Detail.Controls("Txt月初時の在籍人数" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "月初時の在籍人数" & i.ToString
            DirectCast(Me.Detail.Controls("Txt月中入所人数" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "月中入所人数" & i.ToString
            DirectCast(Me.Detail.Controls("Txt月中退所人数" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "月中退所人数" & i.ToString
            DirectCast(Me.Detail.Controls("Txt月末時の在籍人数" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "月末時の在籍人数" & i.ToString
            DirectCast(Me.Detail.Controls("Txt利用実人数" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数" & i.ToString
            ' This box has no column and stays blank unless other code writes its text. The same
            ' holds for the 対前年比, 1日当りの利用人数 and 稼働率 boxes below.
            DirectCast(Me.Detail.Controls("Txt平均要介護度" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = ""
            ' The underscore sits in a different place in the control name and the column name.
            ' With i = 2, "Txt利用実人数要支援１_2" reads column "利用実人数_要支援１_2".
            DirectCast(Me.Detail.Controls("Txt利用実人数要支援１_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数_要支援１_" & i.ToString
            DirectCast(Me.Detail.Controls("Txt利用実人数要支援２_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数_要支援２_" & i.ToString
            DirectCast(Me.Detail.Controls("Txt利用実人数要介護１_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数_要介護１_" & i.ToString
            DirectCast(Me.Detail.Controls("Txt利用実人数要介護２_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数_要介護２_" & i.ToString
            DirectCast(Me.Detail.Controls("Txt利用実人数要介護３_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数_要介護３_" & i.ToString
            DirectCast(Me.Detail.Controls("Txt利用実人数要介護４_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数_要介護４_" & i.ToString
            DirectCast(Me.Detail.Controls("Txt利用実人数要介護５_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数_要介護５_" & i.ToString
            DirectCast(Me.Detail.Controls("Txt利用延べ人数" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数" & i.ToString
            ' The word order differs: the control is "…前年" plus the index, but the column is
            ' "前年利用延べ人数" plus the index.
            DirectCast(Me.Detail.Controls("Txt利用延べ人数前年" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "前年利用延べ人数" & i.ToString
            DirectCast(Me.Detail.Controls("Txt対前年比" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = ""
            DirectCast(Me.Detail.Controls("Txt1日当りの利用人数" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = ""
            DirectCast(Me.Detail.Controls("Txt稼働率" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = ""
            ' The 外泊日数 control reads the 入院外泊日数 column, so the names do not match one-to-one.
            DirectCast(Me.Detail.Controls("Txt外泊日数" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "入院外泊日数" & i.ToString
            DirectCast(Me.Detail.Controls("Txt利用延べ人数要支援１_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要支援１_" & i.ToString
            DirectCast(Me.Detail.Controls("Txt利用延べ人数要支援２_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要支援２_" & i.ToString
            DirectCast(Me.Detail.Controls("Txt利用延べ人数要介護１_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要介護１_" & i.ToString
            DirectCast(Me.Detail.Controls("Txt利用延べ人数要介護２_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要介護２_" & i.ToString
            DirectCast(Me.Detail.Controls("Txt利用延べ人数要介護３_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要介護３_" & i.ToString
            DirectCast(Me.Detail.Controls("Txt利用延べ人数要介護４_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要介護４_" & i.ToString
            DirectCast(Me.Detail.Controls("Txt利用延べ人数要介護５_" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要介護５_" & i.ToString

        Next

        ' Only the 合計 boxes are bound to data columns in this block. Each 平均 and 構成比 box gets an
        ' empty DataField and keeps the blank text from the clearing loop.
        Me.Txt月中入所人数合計.DataField = "月中入所人数_合計"
        Me.Txt月中入所人数平均.DataField = ""
        Me.Txt月中退所人数合計.DataField = "月中退所人数_合計"
        Me.Txt月中退所人数平均.DataField = ""
        Me.Txt利用実人数合計.DataField = "利用実人数_合計"
        Me.Txt利用実人数平均.DataField = ""
        Me.Txt平均要介護度平均.DataField = ""
        Me.Txt利用実人数要支援１_合計.DataField = "利用実人数_要支援１_合計"
        Me.Txt利用実人数要支援１_平均.DataField = ""
        Me.Txt利用実人数要支援１_構成比.DataField = ""
        Me.Txt利用実人数要支援２_合計.DataField = "利用実人数_要支援２_合計"
        Me.Txt利用実人数要支援２_平均.DataField = ""
        Me.Txt利用実人数要支援２_構成比.DataField = ""
        Me.Txt利用実人数要介護１_合計.DataField = "利用実人数_要介護１_合計"
        Me.Txt利用実人数要介護１_平均.DataField = ""
        Me.Txt利用実人数要介護１_構成比.DataField = ""
        Me.Txt利用実人数要介護２_合計.DataField = "利用実人数_要介護２_合計"
        Me.Txt利用実人数要介護２_平均.DataField = ""
        Me.Txt利用実人数要介護２_構成比.DataField = ""
        Me.Txt利用実人数要介護３_合計.DataField = "利用実人数_要介護３_合計"
        Me.Txt利用実人数要介護３_平均.DataField = ""
        Me.Txt利用実人数要介護３_構成比.DataField = ""
        Me.Txt利用実人数要介護４_合計.DataField = "利用実人数_要介護４_合計"
        Me.Txt利用実人数要介護４_平均.DataField = ""
        Me.Txt利用実人数要介護４_構成比.DataField = ""
        Me.Txt利用実人数要介護５_合計.DataField = "利用実人数_要介護５_合計"
        Me.Txt利用実人数要介護５_平均.DataField = ""
        Me.Txt利用実人数要介護５_構成比.DataField = ""
        Me.Txt利用延べ人数合計.DataField = "利用延べ人数_合計"
        Me.Txt利用延べ人数平均.DataField = ""
        ' The column name again puts 前年 first: "前年利用延べ人数_合計".
        Me.Txt利用延べ人数前年合計.DataField = "前年利用延べ人数_合計"
        Me.Txt利用延べ人数前年平均.DataField = ""
        Me.Txt対前年比平均.DataField = ""
        Me.Txt1日当りの利用人数平均.DataField = ""
        Me.Txt稼働率平均.DataField = ""
        ' This total follows the same 外泊日数-to-入院外泊日数 naming as the monthly boxes.
        Me.Txt外泊日数合計.DataField = "入院外泊日数_合計"
        Me.Txt外泊日数平均.DataField = ""


        ' These are the same 合計-bound and 平均/構成比-unbound triples as the 利用実人数 care-level rows
        ' above, repeated for the 利用延べ人数 columns.
        Me.Txt利用延べ人数要支援１_合計.DataField = "利用延べ人数_要支援１_合計"
        Me.Txt利用延べ人数要支援１_平均.DataField = ""
        Me.Txt利用延べ人数要支援１_構成比.DataField = ""

        Me.Txt利用延べ人数要支援２_合計.DataField = "利用延べ人数_要支援２_合計"
        Me.Txt利用延べ人数要支援２_平均.DataField = ""
        Me.Txt利用延べ人数要支援２_構成比.DataField = ""

        Me.Txt利用延べ人数要介護１_合計.DataField = "利用延べ人数_要介護１_合計"
        Me.Txt利用延べ人数要介護１_平均.DataField = ""
        Me.Txt利用延べ人数要介護１_構成比.DataField = ""
        Me.Txt利用延べ人数要介護２_合計.DataField = "利用延べ人数_要介護２_合計"
        Me.Txt利用延べ人数要介護２_平均.DataField = ""
        Me.Txt利用延べ人数要介護２_構成比.DataField = ""
        Me.Txt利用延べ人数要介護３_合計.DataField = "利用延べ人数_要介護３_合計"
        Me.Txt利用延べ人数要介護３_平均.DataField = ""
        Me.Txt利用延べ人数要介護３_構成比.DataField = ""
        Me.Txt利用延べ人数要介護４_合計.DataField = "利用延べ人数_要介護４_合計"
        Me.Txt利用延べ人数要介護４_平均.DataField = ""
        Me.Txt利用延べ人数要介護４_構成比.DataField = ""
        Me.Txt利用延べ人数要介護５_合計.DataField = "利用延べ人数_要介護５_合計"
        Me.Txt利用延べ人数要介護５_平均.DataField = ""
        Me.Txt利用延べ人数要介護５_構成比.DataField = ""

    End Sub

End Class
