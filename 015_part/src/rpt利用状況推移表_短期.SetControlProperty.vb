' Prepares the detail section of an ActiveReports section report that shows usage counts by month,
' by care level and by burden stage. SetControlProperty first clears the text of every detail
' TextBox and all twelve month labels. For month columns 1 to 月数, it then binds the raw count
' boxes to numbered data fields and unbinds the derived boxes. It ends by binding the summary
' total boxes and unbinding the summary average and share boxes. Controls are found by names built
' from a prefix plus the month number, so the designer names and the data source field names must
' match these strings exactly.
Imports GrapeCity

Partial Public Class rpt利用状況推移表_短期
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Call this only after 月数 is set and the summary TextBox fields point at live controls. The
    ''' method dereferences all of them, and an empty reference or a missing name fails at runtime.
    ''' </summary>
    Private Sub SetControlProperty()
        ' Walks the section by index and clears Text only on TextBoxes, leaving labels and other
        ' control types alone. Every box therefore starts blank, and unbound boxes show nothing
        ' unless code fills them later.
        For i As Integer = 0 To Me.Detail.Controls.Count - 1
            If TypeOf Detail.Controls(i) Is GrapeCity.ActiveReports.SectionReportModel.TextBox Then
                CType(Detail.Controls(i), GrapeCity.ActiveReports.SectionReportModel.TextBox).Text = ""
            End If
        Next
        ' Clears the heading text of all twelve month labels whatever 月数 is, so a column past 月数
        ' shows no heading. Each name from Lbl月1 to Lbl月12 must exist on Detail.
        For Index As Integer = 1 To 12
            CType(Detail.Controls("Lbl月" & Index.ToString), ActiveReports.SectionReportModel.Label).Text = ""
        Next
        ' Binds only the first 月数 month columns. With 月数 = 6, columns 1 to 6 are set here and
        ' columns 7 to 12 keep the DataField the designer gave them. With 月数 = 0 the body never
        ' runs. A value above the number of named columns makes the lookup fail.
        For Index As Integer = 1 To 月数
            ' With no DataField, the month label takes no value from the data row, so its heading
            ' comes only from code that assigns Text.
            CType(Detail.Controls("Lbl月" & Index.ToString), ActiveReports.SectionReportModel.Label).DataField = ""
            ' With Index = 3, box Txt利用実人数3 binds to field 利用実人数3. The same index is appended to
            ' both the control name and the field name.
            CType(Detail.Controls("Txt利用実人数" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = "利用実人数" & Index.ToString
            CType(Detail.Controls("Txt利用延べ人数" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数" & Index.ToString
            ' The word order differs between the two names: control Txt利用延べ人数前年N binds to field
            ' 前年利用延べ人数N.
            CType(Detail.Controls("Txt利用延べ人数前年" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = "前年利用延べ人数" & Index.ToString
            ' Year-on-year ratio, per-day count, occupancy rate and average care level are left
            ' unbound, so these boxes show only what is written to their Text.
            CType(Detail.Controls("Txt対前年比" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = ""
            CType(Detail.Controls("Txt1日当りの利用人数" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = ""
            CType(Detail.Controls("Txt稼働率" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = ""
            CType(Detail.Controls("Txt平均要介護度" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = ""
            ' The care-level and burden-stage names use full-width digits and an underscore before
            ' the month number. The field names also add an underscore after 利用延べ人数. With Index =
            ' 2, Txt利用延べ人数要支援１_2 binds to 利用延べ人数_要支援１_2.
            CType(Detail.Controls("Txt利用延べ人数要支援１_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要支援１_" & Index.ToString
            CType(Detail.Controls("Txt利用延べ人数要支援２_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要支援２_" & Index.ToString
            CType(Detail.Controls("Txt利用延べ人数要介護１_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要介護１_" & Index.ToString
            CType(Detail.Controls("Txt利用延べ人数要介護２_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要介護２_" & Index.ToString
            CType(Detail.Controls("Txt利用延べ人数要介護３_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要介護３_" & Index.ToString
            CType(Detail.Controls("Txt利用延べ人数要介護４_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要介護４_" & Index.ToString
            CType(Detail.Controls("Txt利用延べ人数要介護５_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_要介護５_" & Index.ToString
            ' Control names say 負担１ to 負担４, but their fields use 第一段階 to 第四段階. For example,
            ' Txt利用延べ人数負担３_5 binds to 利用延べ人数_第三段階_5.
            CType(Detail.Controls("Txt利用延べ人数負担１_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_第一段階_" & Index.ToString
            CType(Detail.Controls("Txt利用延べ人数負担２_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_第二段階_" & Index.ToString
            CType(Detail.Controls("Txt利用延べ人数負担３_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_第三段階_" & Index.ToString
            CType(Detail.Controls("Txt利用延べ人数負担４_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = "利用延べ人数_第四段階_" & Index.ToString
            ' Every per-day breakdown box, for both care levels and burden stages, is unbound.
            CType(Detail.Controls("Txt1日当りの利用人数要支援１_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = ""
            CType(Detail.Controls("Txt1日当りの利用人数要支援２_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = ""
            CType(Detail.Controls("Txt1日当りの利用人数要介護１_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = ""
            CType(Detail.Controls("Txt1日当りの利用人数要介護２_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = ""
            CType(Detail.Controls("Txt1日当りの利用人数要介護３_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = ""
            CType(Detail.Controls("Txt1日当りの利用人数要介護４_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = ""
            CType(Detail.Controls("Txt1日当りの利用人数要介護５_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = ""
            CType(Detail.Controls("Txt1日当りの利用人数負担１_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = ""
            CType(Detail.Controls("Txt1日当りの利用人数負担２_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = ""
            CType(Detail.Controls("Txt1日当りの利用人数負担３_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = ""
            CType(Detail.Controls("Txt1日当りの利用人数負担４_" & Index.ToString), ActiveReports.SectionReportModel.TextBox).DataField = ""
        Next
        ' Summary boxes are reached through class fields instead of a name lookup. They are cast
        ' to the ARControl base type, which exposes DataField. Of the summary counts, only the
        ' totals are bound.
        CType(Txt利用実人数合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "利用実人数_合計"
        ' Averages, the year-on-year average, per-day averages, the occupancy average and the
        ' care-level average are all unbound, so their values are not taken from the data row.
        CType(Txt利用実人数平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "利用延べ人数_合計"
        CType(Txt利用延べ人数平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数前年合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "前年利用延べ人数_合計"
        CType(Txt利用延べ人数前年平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt対前年比平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt1日当りの利用人数平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt稼働率平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt平均要介護度平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        ' All eleven per-day average boxes are cleared in one block. The fields declared at the
        ' end of the class back most of them.
        CType(Txt1日当りの利用人数要支援１_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt1日当りの利用人数要支援２_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt1日当りの利用人数要介護１_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt1日当りの利用人数要介護２_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt1日当りの利用人数要介護３_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt1日当りの利用人数要介護４_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt1日当りの利用人数要介護５_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt1日当りの利用人数負担１_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt1日当りの利用人数負担２_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt1日当りの利用人数負担３_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt1日当りの利用人数負担４_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        ' Each category follows the same pattern: the 合計 box binds to a field ending in _合計, while
        ' its 平均 and 構成比 boxes are unbound. This covers 要支援１ and ２, 要介護１ to ５, and 負担１ to ４.
        CType(Txt利用延べ人数要支援１_合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "利用延べ人数_要支援１_合計"
        CType(Txt利用延べ人数要支援１_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数要支援１_構成比, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数要支援２_合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "利用延べ人数_要支援２_合計"
        CType(Txt利用延べ人数要支援２_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数要支援２_構成比, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数要介護１_合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "利用延べ人数_要介護１_合計"
        CType(Txt利用延べ人数要介護１_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数要介護１_構成比, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数要介護２_合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "利用延べ人数_要介護２_合計"
        CType(Txt利用延べ人数要介護２_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数要介護２_構成比, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数要介護３_合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "利用延べ人数_要介護３_合計"
        CType(Txt利用延べ人数要介護３_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数要介護３_構成比, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数要介護４_合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "利用延べ人数_要介護４_合計"
        CType(Txt利用延べ人数要介護４_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数要介護４_構成比, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数要介護５_合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "利用延べ人数_要介護５_合計"
        CType(Txt利用延べ人数要介護５_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数要介護５_構成比, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        ' The burden-stage totals use the same name mapping as the monthly boxes. Txt利用延べ人数負担１_合計
        ' binds to 利用延べ人数_第一段階_合計.
        CType(Txt利用延べ人数負担１_合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "利用延べ人数_第一段階_合計"
        CType(Txt利用延べ人数負担１_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数負担１_構成比, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数負担２_合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "利用延べ人数_第二段階_合計"
        CType(Txt利用延べ人数負担２_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数負担２_構成比, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数負担３_合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "利用延べ人数_第三段階_合計"
        CType(Txt利用延べ人数負担３_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数負担３_構成比, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数負担４_合計, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = "利用延べ人数_第四段階_合計"
        CType(Txt利用延べ人数負担４_平均, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
        CType(Txt利用延べ人数負担４_構成比, GrapeCity.ActiveReports.SectionReportModel.ARControl).DataField = ""
    End Sub
    ''' <summary>
    ''' Holds how many month columns SetControlProperty binds, and serves as the upper bound of its
    ''' second loop. It stays 0 until something assigns it, and at 0 no month column is bound.
    ''' </summary>
    Private 月数 As Integer
    ''' <summary>
    ''' The summary boxes are declared WithEvents, so their events can be handled with Handles
    ''' clauses. Each starts as Nothing and must point at its control before SetControlProperty
    ''' dereferences it.
    ''' </summary>
    Private WithEvents Txt利用実人数平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' These per-day average boxes for care levels and burden stages are only ever unbound by
    ''' SetControlProperty, so they show just what code writes to their Text.
    ''' </summary>
    Private WithEvents Txt1日当りの利用人数要介護１_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護２_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護３_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護４_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要介護５_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数負担１_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数負担２_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数負担３_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数負担４_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要支援２_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt1日当りの利用人数要支援１_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox


End Class
