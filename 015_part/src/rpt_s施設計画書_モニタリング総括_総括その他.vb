''' <summary>
''' Before each detail row prints, stretches the row's textboxes and shapes to the tallest of four
''' fields so the row lines up, then picks which fields show from the 分類 column of the DataTable
''' data source; a running row index ties each BeforePrint call to one table row.
''' </summary>
Public Class rpt_s施設計画書_モニタリング総括_総括その他

    ''' <summary>
    ''' Row index into the DataTable; it relies on BeforePrint firing once per row, in table order,
    ''' starting at zero.
    ''' </summary>
    Dim rowCount As Integer = 0
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        Dim sglHeight As Single = Math.Max(Math.Max(txtタイトル.Height, txt総括内容.Height), Math.Max(txt内容.Height, txt有無.Height))
        Dim ctlChild As GrapeCity.ActiveReports.SectionReportModel.ARControl
        Dim txtChild As GrapeCity.ActiveReports.SectionReportModel.TextBox
        Dim shpChild As GrapeCity.ActiveReports.SectionReportModel.Shape
        ' Controls shorter than sglHeight grow to it, and taller ones are left as they are.
        For Each ctlChild In Detail.Controls
            Select Case ctlChild.GetType.ToString
                Case GetType(GrapeCity.ActiveReports.SectionReportModel.TextBox).ToString
                    txtChild = ctlChild
                    If txtChild.Height < sglHeight Then txtChild.Height = sglHeight
                Case GetType(GrapeCity.ActiveReports.SectionReportModel.Shape).ToString
                    shpChild = ctlChild
                    If shpChild.Height < sglHeight Then shpChild.Height = sglHeight
            End Select
        Next

        ' When 分類 is "0", only the summary text shows; when it is "1", 有無 and 内容 show; any other
        ' value hides all three.
        txt総括内容.Visible = CType(DataSource, DataTable).Rows(rowCount).Item("分類").ToString = "0"
        txt有無.Visible = CType(DataSource, DataTable).Rows(rowCount).Item("分類").ToString = "1"
        txt内容.Visible = CType(DataSource, DataTable).Rows(rowCount).Item("分類").ToString = "1"
        ' Advancing here makes the next BeforePrint read the following row.
        rowCount += 1
    End Sub

End Class
