' Lays out a GrapeCity ActiveReports section report of monthly figures grouped by 入所短期区分. It has
' up to twelve month columns plus a total column and an average column. SetControlProperty blanks
' every label and text box, then binds Detail text boxes to per-month data fields for months 1 to
' 月数. The Format handlers fill in values as each section renders: the group header and footer take
' month figures from the hdデータ and ftデータ arrays rather than bound fields, while Detail reads its
' totals from Fields. All of them share 月数, which sets how many month columns are filled and is
' the divisor for every average.
Imports GrapeCity.ActiveReports

Partial Public Class rpt事業収入推移表_特定短期
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Number of month columns to fill. Every loop runs from 1 to 月数 and every average divides by
    ''' it, so it must lie between 1 and 12, the range of the numbered controls.
    ''' </summary>
    Private 月数 As Integer
    ''' <summary>
    ''' Per-month header figures indexed from 1 to 月数. Index 0 is never read here, so the array
    ''' needs at least 月数 + 1 elements. The same array feeds every group header, so each group shows
    ''' the same counts.
    ''' </summary>
    Private hdデータ() As 事業収入推移表HDデータ
    ''' <summary>
    ''' Per-month footer figures, indexed the same way as hdデータ, from 1 to 月数.
    ''' </summary>
    Private ftデータ() As 事業収入推移表FTデータ

    ''' <summary>
    ''' Everything is blanked before binding so that months past 月数 stay empty, because only months
    ''' 1 to 月数 get a DataField below.
    ''' </summary>
    Private Sub SetControlProperty()

        Dim i As Integer

        '非該当月を非表示に
        For i = 1 To 12
            CType(Me.PageHeader.Controls("Lbl月" & i.ToString), SectionReportModel.Label).Text = ""
        Next i

        For i = 0 To Me.GroupHeader1.Controls.Count - 1
            If TypeOf (Me.GroupHeader1.Controls.Item(i)) Is SectionReportModel.TextBox Then
                CType(Me.GroupHeader1.Controls.Item(i), SectionReportModel.TextBox).Text = ""
            End If
        Next i

        For i = 0 To Me.Detail.Controls.Count - 1
            If TypeOf (Me.Detail.Controls.Item(i)) Is SectionReportModel.TextBox Then
                CType(Me.Detail.Controls.Item(i), SectionReportModel.TextBox).Text = ""
                ' Detail text boxes share the thousands-separator format, e.g. 1234567 prints as
                ' 1,234,567.
                CType(Me.Detail.Controls.Item(i), SectionReportModel.TextBox).OutputFormat = "#,##0"
            End If
        Next i

        For i = 0 To Me.GroupFooter1.Controls.Count - 1
            If TypeOf (Me.GroupFooter1.Controls.Item(i)) Is SectionReportModel.TextBox Then
                CType(Me.GroupFooter1.Controls.Item(i), SectionReportModel.TextBox).Text = ""
            End If
        Next i

        ' Grouping on 入所短期区分 makes GroupHeader1 and GroupFooter1 render once for each value of
        ' that field.
        GroupHeader1.DataField = "入所短期区分"
        For i = 1 To 月数
            DirectCast(Detail.Controls("Txt介護_保険請求額" & i.ToString), SectionReportModel.TextBox).DataField = "介護_保険請求額" & i.ToString
            DirectCast(Detail.Controls("Txt介護_利用者負担額" & i.ToString), SectionReportModel.TextBox).DataField = "介護_利用者負担額" & i.ToString
            DirectCast(Detail.Controls("Txt介護_公費請求額" & i.ToString), SectionReportModel.TextBox).DataField = "介護_公費請求額" & i.ToString
            DirectCast(Detail.Controls("Txt介護_公費本人負担額" & i.ToString), SectionReportModel.TextBox).DataField = "介護_公費本人負担額" & i.ToString
            DirectCast(Detail.Controls("Txt介護_合計" & i.ToString), SectionReportModel.TextBox).DataField = "介護_合計" & i.ToString
        Next i
        DirectCast(Txt要介護度, SectionReportModel.ARControl).DataField = "要介護度"
        DirectCast(Txt介護_保険請求額合計, SectionReportModel.ARControl).DataField = "介護_保険請求額合計"
        DirectCast(Txt介護_利用者負担額合計, SectionReportModel.ARControl).DataField = "介護_利用者負担額合計"
        DirectCast(Txt介護_公費請求額合計, SectionReportModel.ARControl).DataField = "介護_公費請求額合計"
        DirectCast(Txt介護_公費本人負担額合計, SectionReportModel.ARControl).DataField = "介護_公費本人負担額合計"
        ' The grand total box is bound to the field 介護_合計, the same field Detail_Format divides by
        ' 月数 for the row average.
        DirectCast(Txt介護_合計合計, SectionReportModel.ARControl).DataField = "介護_合計"
    End Sub

    Private Sub GroupHeader1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format

        Dim totalHd As New 事業収入推移表HDデータ

        ' Writes each month's counts and adds them into totalHd, whose fields start from their
        ' default of zero.
        For i As Integer = 1 To 月数
            DirectCast(GroupHeader1.Controls("Txt利用実人数" & i.ToString), SectionReportModel.TextBox).Value = hdデータ(i).利用実人数.ToString("#,##0")
            DirectCast(GroupHeader1.Controls("Txt利用延べ人数" & i.ToString), SectionReportModel.TextBox).Value = hdデータ(i).利用延べ人数.ToString("#,##0")
            totalHd.利用実人数 += hdデータ(i).利用実人数
            totalHd.利用延べ人数 += hdデータ(i).利用延べ人数
        Next

        Me.Txt利用実人数合計.Value = totalHd.利用実人数.ToString("#,##0")
        Me.Txt利用延べ人数合計.Value = totalHd.利用延べ人数.ToString("#,##0")
        ' These averages keep one decimal, e.g. a total of 30 over 12 months shows 2.5.
        Me.Txt利用実人数平均.Value = (totalHd.利用実人数 / 月数).ToString("#,##0.0")
        Me.Txt利用延べ人数平均.Value = (totalHd.利用延べ人数 / 月数).ToString("#,##0.0")
    End Sub

    Private Sub GroupFooter1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format

        Dim totalFt As New 事業収入推移表FTデータ

        For i As Integer = 1 To 月数
            DirectCast(GroupFooter1.Controls("Txt付帯サービス" & i.ToString), SectionReportModel.TextBox).Value = ftデータ(i).付帯サービス.ToString("#,##0")
            DirectCast(GroupFooter1.Controls("Txt総合計" & i.ToString), SectionReportModel.TextBox).Value = ftデータ(i).合計.ToString("#,##0")
            DirectCast(GroupFooter1.Controls("Txt前年" & i.ToString), SectionReportModel.TextBox).Value = ftデータ(i).前年合計.ToString("#,##0")
            ' The year-on-year ratio appears only when the previous year's figure is positive,
            ' which avoids dividing by zero; otherwise the cell is blank. For example, 1,100
            ' against 1,000 shows 110.0%.
            If ftデータ(i).前年合計 > 0 Then
                DirectCast(GroupFooter1.Controls("Txt対前年比" & i.ToString), SectionReportModel.TextBox).Value = (ftデータ(i).合計 / ftデータ(i).前年合計).ToString("0.0%")
            Else
                DirectCast(GroupFooter1.Controls("Txt対前年比" & i.ToString), SectionReportModel.TextBox).Value = ""
            End If
            totalFt.付帯サービス += ftデータ(i).付帯サービス
            totalFt.合計 += ftデータ(i).合計
            totalFt.前年合計 += ftデータ(i).前年合計
        Next

        Me.Txt付帯サービス合計.Value = totalFt.付帯サービス.ToString("#,##0")
        Me.Txt総合計合計.Value = totalFt.合計.ToString("#,##0")
        Me.Txt前年合計.Value = totalFt.前年合計.ToString("#,##0")
        If totalFt.前年合計 > 0 Then
            Me.Txt対前年比合計.Value = (totalFt.合計 / totalFt.前年合計).ToString("0.0%")
        Else
            Me.Txt対前年比合計.Value = ""
        End If

        ' Footer averages are rounded to whole numbers, unlike the one-decimal averages in the
        ' group header.
        Me.Txt付帯サービス平均.Value = (totalFt.付帯サービス / 月数).ToString("#,##0")
        Me.Txt総合計平均.Value = (totalFt.合計 / 月数).ToString("#,##0")
        Me.Txt前年平均.Value = (totalFt.前年合計 / 月数).ToString("#,##0")
        ' Dividing both totals by 月数 would cancel out, so the average ratio is the same value as
        ' the total ratio.
        If totalFt.前年合計 > 0 Then
            Me.Txt対前年比平均.Value = (totalFt.合計 / totalFt.前年合計).ToString("0.0%")
        Else
            Me.Txt対前年比平均.Value = ""
        End If

    End Sub

    Private Sub PageHeader_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        ' Only months 1 to 月数 get a heading from their 請求年月 field; later labels keep the blank set
        ' by SetControlProperty.
        For i As Integer = 1 To 月数
            DirectCast(Me.PageHeader.Controls("Lbl月" & i.ToString), SectionReportModel.Label).Text = 年次報告集計資料共通.NJGetM月(Fields, "請求年月" & i.ToString, True)
        Next i
    End Sub

    Private Sub Detail_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.Format

        '介護
        Dim TxtArr() As SectionReportModel.TextBox = {Txt介護_保険請求額1, Txt介護_保険請求額2, Txt介護_保険請求額3, Txt介護_保険請求額4, Txt介護_保険請求額5, Txt介護_保険請求額6, Txt介護_保険請求額7, Txt介護_保険請求額8, Txt介護_保険請求額9, Txt介護_保険請求額10, Txt介護_保険請求額11, Txt介護_保険請求額12, Txt介護_保険請求額合計, Txt介護_保険請求額平均,
                                                      Txt介護_利用者負担額1, Txt介護_利用者負担額2, Txt介護_利用者負担額3, Txt介護_利用者負担額4, Txt介護_利用者負担額5, Txt介護_利用者負担額6, Txt介護_利用者負担額7, Txt介護_利用者負担額8, Txt介護_利用者負担額9, Txt介護_利用者負担額10, Txt介護_利用者負担額11, Txt介護_利用者負担額12, Txt介護_利用者負担額合計, Txt介護_利用者負担額平均,
                                                      Txt介護_公費請求額1, Txt介護_公費請求額2, Txt介護_公費請求額3, Txt介護_公費請求額4, Txt介護_公費請求額5, Txt介護_公費請求額6, Txt介護_公費請求額7, Txt介護_公費請求額8, Txt介護_公費請求額9, Txt介護_公費請求額10, Txt介護_公費請求額11, Txt介護_公費請求額12, Txt介護_公費請求額合計, Txt介護_公費請求額平均,
                                                      Txt介護_公費本人負担額1, Txt介護_公費本人負担額2, Txt介護_公費本人負担額3, Txt介護_公費本人負担額4, Txt介護_公費本人負担額5, Txt介護_公費本人負担額6, Txt介護_公費本人負担額7, Txt介護_公費本人負担額8, Txt介護_公費本人負担額9, Txt介護_公費本人負担額10, Txt介護_公費本人負担額11, Txt介護_公費本人負担額12, Txt介護_公費本人負担額合計, Txt介護_公費本人負担額平均,
                                                      Txt介護_合計1, Txt介護_合計2, Txt介護_合計3, Txt介護_合計4, Txt介護_合計5, Txt介護_合計6, Txt介護_合計7, Txt介護_合計8, Txt介護_合計9, Txt介護_合計10, Txt介護_合計11, Txt介護_合計12, Txt介護_合計合計, Txt介護_合計平均}

        ' TxtArr holds five rows of 14 boxes (12 months, total, average), and LinArr holds the 14
        ' matching lines; each branch below toggles the two sets in opposite directions.
        Dim LinArr() As SectionReportModel.Line = {lin介護1, lin介護2, lin介護3, lin介護4, lin介護5, lin介護6, lin介護7, lin介護8, lin介護9, lin介護10, lin介護11, lin介護12, lin介護合計, lin介護平均}

        ' Detail controls are reused for every record, so every branch sets both the text boxes
        ' and the lines explicitly; otherwise the hidden state from one row would carry into the
        ' next.
        If m認証.Is認証_生活介護版_GH AndAlso Txt要介護度.Text.Equals("要支援１") Then
            '要支援
            For Each txt As SectionReportModel.TextBox In TxtArr
                txt.Visible = False
            Next
            For Each ln As SectionReportModel.Line In LinArr
                ln.Visible = True
            Next

            ' With the amounts hidden, the linY lines are shortened: their end point comes from
            ' 4.56 rather than the 28.3 used when amounts are shown.
            Me.linY1.X2 = CmToInch(4.56)
            Me.linY2.X2 = CmToInch(4.56)
            Me.linY3.X2 = CmToInch(4.56)
            Me.linY4.X2 = CmToInch(4.56)
        ElseIf m認証.Is認証_生活介護版_特定施設 OrElse m認証.Is認証_生活介護版_地域密着型特定施設 Then
            '要支援１・２
            If Txt要介護度.Text.Equals("要支援１") OrElse Txt要介護度.Text.Equals("要支援２") Then
                For Each txt As SectionReportModel.TextBox In TxtArr
                    txt.Visible = False
                Next
                For Each ln As SectionReportModel.Line In LinArr
                    ln.Visible = True
                Next

                Me.linY1.X2 = CmToInch(4.56)
                Me.linY2.X2 = CmToInch(4.56)
                Me.linY3.X2 = CmToInch(4.56)
                Me.linY4.X2 = CmToInch(4.56)
            Else
                For Each txt As SectionReportModel.TextBox In TxtArr
                    txt.Visible = True
                Next
                For Each ln As SectionReportModel.Line In LinArr
                    ln.Visible = False
                Next

                Me.linY1.X2 = CmToInch(28.3)
                Me.linY2.X2 = CmToInch(28.3)
                Me.linY3.X2 = CmToInch(28.3)
                Me.linY4.X2 = CmToInch(28.3)
            End If
        Else
            ' Any other case shows the amounts and restores the full line length.
            For Each txt As SectionReportModel.TextBox In TxtArr
                txt.Visible = True
            Next
            For Each ln As SectionReportModel.Line In LinArr
                ln.Visible = False
            Next

            Me.linY1.X2 = CmToInch(28.3)
            Me.linY2.X2 = CmToInch(28.3)
            Me.linY3.X2 = CmToInch(28.3)
            Me.linY4.X2 = CmToInch(28.3)
        End If
        ' Row averages divide each total field by 月数 and round to a whole number, e.g. 125,000
        ' over 12 months gives 10416.67, shown as 10,417.
        Txt介護_保険請求額平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "介護_保険請求額合計") / 月数).ToString("#,##0")
        Txt介護_利用者負担額平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "介護_利用者負担額合計") / 月数).ToString("#,##0")
        Txt介護_公費請求額平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "介護_公費請求額合計") / 月数).ToString("#,##0")
        Txt介護_公費本人負担額平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "介護_公費本人負担額合計") / 月数).ToString("#,##0")
        Txt介護_合計平均.Value = (年次報告集計資料共通.NJGetInt(Fields, "介護_合計") / 月数).ToString("#,##0")
    End Sub

End Class
