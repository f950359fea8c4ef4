' Clears the detail section's text and month labels, then binds the month cells for 1 to 月数 and
' the total cells to data fields by building their names. The 区分 list drives both the per-month
' and the total care-level bindings, so each entry needs a matching control and field.
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class rpt利用状況推移表_特定短期

    ''' <summary>
    ''' 他の利用状況推移表と同じく、明細の文字を消してから 1～月数 の月の欄と合計の欄を列に結び付ける。
    ''' 平均・構成比・対前年比・1日当り・稼働率・平均要介護度の欄は列を持たず、Detail_Format が埋める。
    ''' </summary>
    Private Sub SetControlProperty()
        For i As Integer = 0 To Detail.Controls.Count - 1
            If TypeOf Detail.Controls(i) Is TextBox Then DirectCast(Detail.Controls(i), TextBox).Text = ""
        Next
        ' All twelve labels are blanked whatever 月数 holds.
        For i As Integer = 1 To 12
            DirectCast(Detail.Controls("Lbl月" & i.ToString), Label).Text = ""
        Next
        Dim 区分 = {"要支援１", "要支援２", "要介護１", "要介護２", "要介護３", "要介護４", "要介護５"}
        For i As Integer = 1 To 月数
            DirectCast(Detail.Controls("Txt利用実人数" & i.ToString), TextBox).DataField = "利用実人数" & i.ToString
            DirectCast(Detail.Controls("Txt利用延べ人数" & i.ToString), TextBox).DataField = "利用延べ人数" & i.ToString
            DirectCast(Detail.Controls("Txt利用延べ人数前年" & i.ToString), TextBox).DataField = "前年利用延べ人数" & i.ToString
            For Each k In 区分
                ' Month 3 of 要介護２ binds control Txt利用延べ人数要介護２_3 to field 利用延べ人数_要介護２_3.
                DirectCast(Detail.Controls("Txt利用延べ人数" & k & "_" & i.ToString), TextBox).DataField = "利用延べ人数_" & k & "_" & i.ToString
            Next
        Next
        Txt利用実人数合計.DataField = "利用実人数_合計"
        Txt利用延べ人数合計.DataField = "利用延べ人数_合計"
        Txt利用延べ人数前年合計.DataField = "前年利用延べ人数_合計"
        For Each k In 区分
            DirectCast(Detail.Controls("Txt利用延べ人数" & k & "_合計"), TextBox).DataField = "利用延べ人数_" & k & "_合計"
        Next
    End Sub

End Class
