' Prepares the detail section of a month-by-month usage trend report before it is filled with
' data. SetControlProperty first blanks the Text of every text box in the detail section and the
' captions of the twelve month labels. Then, for months 1 through 月数, it binds each per-month text
' box to a data column named from a base name plus the month number. Finally it binds the total
' boxes to matching "_合計" columns and gives the average, ratio and composition-ratio boxes an
' empty DataField, so the data source does not fill them.
Partial Public Class rpt利用状況推移表
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Average cell for mid-month admissions; SetControlProperty leaves it unbound, so it shows
    ''' only text that is set on it directly.
    ''' </summary>
    Private WithEvents Txt月中入所人数平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt月中入所人数合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    Private Sub SetControlProperty()
        Dim i As Integer
        Dim j As Integer

        ' Clearing Text before any binding means boxes left unbound below show blank instead of
        ' designer or earlier text.
        With Me.Detail
            ' Walks every control in the detail section by index; only TextBox instances pass the
            ' TypeOf test, so labels are not touched here.
            For i = 0 To .Controls.Count - 1
                If TypeOf (.Controls(i)) Is GrapeCity.ActiveReports.SectionReportModel.TextBox Then
                    CType(.Controls(i), GrapeCity.ActiveReports.SectionReportModel.TextBox).Text = ""
                End If
            Next

            ' Month captions are cleared for all twelve labels regardless of 月数, because the loop
            ' above skips labels.
            For j = 1 To 12
                CType(.Controls("Lbl月" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.Label).Text = ""
            Next

            ' Binding covers only months 1 to 月数, so controls for later months keep whatever
            ' DataField they already had, and every control name built here must exist for each j
            ' in that range. For example, j = 3 binds Txt月中入所人数3 to column 月中入所人数3.
            For j = 1 To 月数
                CType(.Controls("Lbl月" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.Label).DataField = ""

                CType(.Controls("Txt月初時の在籍人数" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "月初時の在籍人数" & j.ToString

                CType(.Controls("Txt月中入所人数" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "月中入所人数" & j.ToString

                CType(.Controls("Txt月中退所人数" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "月中退所人数" & j.ToString

                CType(.Controls("Txt月末時の在籍人数" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "月末時の在籍人数" & j.ToString

                CType(.Controls("Txt利用実人数" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数" & j.ToString

                ' An empty DataField leaves the box unbound; the year-over-year ratio, per-day
                ' count and occupancy boxes below are treated the same way.
                CType(.Controls("Txt平均要介護度" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = ""

                ' The per-care-level columns wrap the level in underscores and append the month,
                ' so j = 3 gives 利用実人数_要介護１_3.
                CType(.Controls("Txt利用実人数要介護１_" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数_要介護１_" & j.ToString
                CType(.Controls("Txt利用実人数要介護２_" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数_要介護２_" & j.ToString
                CType(.Controls("Txt利用実人数要介護３_" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数_要介護３_" & j.ToString
                CType(.Controls("Txt利用実人数要介護４_" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数_要介護４_" & j.ToString
                CType(.Controls("Txt利用実人数要介護５_" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数_要介護５_" & j.ToString

                ' Control names use 負担 with a digit, but the columns use 第一段階 to 第四段階, so a search
                ' for one name will not find the other.
                CType(.Controls("Txt利用実人数負担１_" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数_第一段階_" & j.ToString
                CType(.Controls("Txt利用実人数負担２_" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数_第二段階_" & j.ToString
                CType(.Controls("Txt利用実人数負担３_" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数_第三段階_" & j.ToString
                CType(.Controls("Txt利用実人数負担４_" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数_第四段階_" & j.ToString

                CType(.Controls("Txt利用延べ人数" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数" & j.ToString
                ' The control name ends in 前年, while its column name starts with 前年.
                CType(.Controls("Txt利用延べ人数前年" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "前年利用延べ人数" & j.ToString
                CType(.Controls("Txt対前年比" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = ""

                CType(.Controls("Txt1日当りの利用人数" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = ""
                CType(.Controls("Txt稼働率" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = ""

                ' The 外泊日数 boxes read the 入院外泊日数 columns.
                CType(.Controls("Txt外泊日数" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "入院外泊日数" & j.ToString

                CType(.Controls("Txt利用延べ人数要介護１_" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要介護１_" & j.ToString
                CType(.Controls("Txt利用延べ人数要介護２_" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要介護２_" & j.ToString
                CType(.Controls("Txt利用延べ人数要介護３_" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要介護３_" & j.ToString
                CType(.Controls("Txt利用延べ人数要介護４_" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要介護４_" & j.ToString
                CType(.Controls("Txt利用延べ人数要介護５_" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要介護５_" & j.ToString

                CType(.Controls("Txt利用延べ人数負担１_" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_第一段階_" & j.ToString
                CType(.Controls("Txt利用延べ人数負担２_" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_第二段階_" & j.ToString
                CType(.Controls("Txt利用延べ人数負担３_" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_第三段階_" & j.ToString
                CType(.Controls("Txt利用延べ人数負担４_" & j.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_第四段階_" & j.ToString
            Next
        End With

        ' Summary boxes are fields of the class rather than lookups in the detail collection. Each
        ' total binds to the base name plus _合計 with no month suffix, and the matching average box
        ' is left unbound.
        Txt月中入所人数合計.DataField = "月中入所人数_合計"
        Txt月中入所人数平均.DataField = ""

        Txt月中退所人数合計.DataField = "月中退所人数_合計"
        Txt月中退所人数平均.DataField = ""

        Txt利用実人数合計.DataField = "利用実人数_合計"
        Txt利用実人数平均.DataField = ""
        ' Average care level has only an unbound average box and no total binding.
        Txt平均要介護度平均.DataField = ""

        ' Each care-level and burden-stage row has a total bound to its _合計 column, plus an
        ' unbound average box and an unbound composition-ratio box.
        Txt利用実人数要介護１_合計.DataField = "利用実人数_要介護１_合計"
        Txt利用実人数要介護１_平均.DataField = ""
        Txt利用実人数要介護１_構成比.DataField = ""

        Txt利用実人数要介護２_合計.DataField = "利用実人数_要介護２_合計"
        Txt利用実人数要介護２_平均.DataField = ""
        Txt利用実人数要介護２_構成比.DataField = ""

        Txt利用実人数要介護３_合計.DataField = "利用実人数_要介護３_合計"
        Txt利用実人数要介護３_平均.DataField = ""
        Txt利用実人数要介護３_構成比.DataField = ""

        Txt利用実人数要介護４_合計.DataField = "利用実人数_要介護４_合計"
        Txt利用実人数要介護４_平均.DataField = ""
        Txt利用実人数要介護４_構成比.DataField = ""

        Txt利用実人数要介護５_合計.DataField = "利用実人数_要介護５_合計"
        Txt利用実人数要介護５_平均.DataField = ""
        Txt利用実人数要介護５_構成比.DataField = ""

        Txt利用実人数負担１_合計.DataField = "利用実人数_第一段階_合計"
        Txt利用実人数負担１_平均.DataField = ""
        Txt利用実人数負担１_構成比.DataField = ""

        Txt利用実人数負担２_合計.DataField = "利用実人数_第二段階_合計"
        Txt利用実人数負担２_平均.DataField = ""
        Txt利用実人数負担２_構成比.DataField = ""

        Txt利用実人数負担３_合計.DataField = "利用実人数_第三段階_合計"
        Txt利用実人数負担３_平均.DataField = ""
        Txt利用実人数負担３_構成比.DataField = ""

        Txt利用実人数負担４_合計.DataField = "利用実人数_第四段階_合計"
        Txt利用実人数負担４_平均.DataField = ""
        Txt利用実人数負担４_構成比.DataField = ""

        Txt利用延べ人数合計.DataField = "利用延べ人数_合計"
        Txt利用延べ人数平均.DataField = ""

        Txt利用延べ人数前年合計.DataField = "前年利用延べ人数_合計"
        Txt利用延べ人数前年平均.DataField = ""

        ' Year-over-year ratio, per-day count and occupancy have only unbound average boxes and no
        ' totals.
        Txt対前年比平均.DataField = ""
        Txt1日当りの利用人数平均.DataField = ""
        Txt稼働率平均.DataField = ""
        ' The stays total reads 入院外泊日数_合計, again with the 入院 prefix that the control name lacks.
        Txt外泊日数合計.DataField = "入院外泊日数_合計"
        Txt外泊日数平均.DataField = ""

        ' Total-stay rows follow the same total, average and ratio pattern as the user-count rows
        ' above.
        Txt利用延べ人数要介護１_合計.DataField = "利用延べ人数_要介護１_合計"
        Txt利用延べ人数要介護１_平均.DataField = ""
        Txt利用延べ人数要介護１_構成比.DataField = ""

        Txt利用延べ人数要介護２_合計.DataField = "利用延べ人数_要介護２_合計"
        Txt利用延べ人数要介護２_平均.DataField = ""
        Txt利用延べ人数要介護２_構成比.DataField = ""

        Txt利用延べ人数要介護３_合計.DataField = "利用延べ人数_要介護３_合計"
        Txt利用延べ人数要介護３_平均.DataField = ""
        Txt利用延べ人数要介護３_構成比.DataField = ""

        Txt利用延べ人数要介護４_合計.DataField = "利用延べ人数_要介護４_合計"
        Txt利用延べ人数要介護４_平均.DataField = ""
        Txt利用延べ人数要介護４_構成比.DataField = ""

        Txt利用延べ人数要介護５_合計.DataField = "利用延べ人数_要介護５_合計"
        Txt利用延べ人数要介護５_平均.DataField = ""
        Txt利用延べ人数要介護５_構成比.DataField = ""

        ' The total-stay burden rows also map each 負担 digit to the matching 段階 column, for example
        ' 負担１ to 利用延べ人数_第一段階_合計.
        Txt利用延べ人数負担１_合計.DataField = "利用延べ人数_第一段階_合計"
        Txt利用延べ人数負担１_平均.DataField = ""
        Txt利用延べ人数負担１_構成比.DataField = ""

        Txt利用延べ人数負担２_合計.DataField = "利用延べ人数_第二段階_合計"
        Txt利用延べ人数負担２_平均.DataField = ""
        Txt利用延べ人数負担２_構成比.DataField = ""

        Txt利用延べ人数負担３_合計.DataField = "利用延べ人数_第三段階_合計"
        Txt利用延べ人数負担３_平均.DataField = ""
        Txt利用延べ人数負担３_構成比.DataField = ""

        Txt利用延べ人数負担４_合計.DataField = "利用延べ人数_第四段階_合計"
        Txt利用延べ人数負担４_平均.DataField = ""
        Txt利用延べ人数負担４_構成比.DataField = ""
    End Sub
End Class
