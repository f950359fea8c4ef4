''' <summary>Printing of the inquiry sheet: one table row per inquiry, under sheet 1's header.</summary>
Partial Public Class cデータ_施設計画書_照会内容
    Public Sub PrintKeikakusyo(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), ByVal K1Data As cデータ_施設計画書_計画書1)
        Dim w As Integer = m印刷処理.PrintableSize.Width
        Dim rows As New List(Of String())
        For Each d As cデータ_照会内容_詳細 In 詳細行データ
            ' The first and third cells each hold a name and a date on two lines.
            rows.Add({d.照会先 & vbCrLf & d.照会年月日ver3, d.照会内容, d.回答者氏名 & vbCrLf & d.回答年月日ver3, d.回答内容})
        Next
        ' The width is split into tenths: 2, 3 and 2 tenths, with the rest going to the answer
        ' column. For w = 1005, u = 100, so the widths are 200, 300, 200 and 305, which add up to
        ' w exactly.
        Dim u As Integer = w \ 10
        K1Data.s_Print行リスト(PrintDataListOfList, "第６表", "サービス担当者に対する照会（依頼）内容",
            {"照会（依頼）先・照会（依頼）年月日", "照会（依頼）した事項", "回答者氏名・回答年月日", "回答内容"}, {u * 2, u * 3, u * 2, w - u * 7}, rows)
    End Sub
End Class
