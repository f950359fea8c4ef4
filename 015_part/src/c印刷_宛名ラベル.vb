Imports FCLib

''' <summary>
''' The address labels chosen in d宛名ラベル印刷, from its GetResult: A4 sheets of 2 columns × 6 rows, one label a row
''' of 印刷データ (〒郵便番号, the address 住所1–4 without the prefecture 住所1 under 都道府県省略, 宛名, 利用者名), filled from
''' 印刷開始位置 (1 top left, 2 top right …) on the first sheet and from position 1 on the next; a Mincho face under 明朝体.
''' </summary>
Public Class c印刷_宛名ラベル
    Private Const 列数 As Integer = 2, 段数 As Integer = 6

    Public Shared Sub Exec宛名ラベル印刷(ByVal iResult As Hashtable)
        Dim font As String = If(CBool(iResult("明朝体")), "ＭＳ 明朝", "ＭＳ ゴシック")
        Dim w As Integer = m印刷処理.PrintableSize.Width \ 列数, h As Integer = m印刷処理.PrintableSize.Height \ 段数
        Dim 位置 As Integer = CInt(iResult("印刷開始位置")) - 1
        Dim page As List(Of c印刷_Cell) = Nothing
        For Each r As DataRow In CType(iResult("印刷データ"), DataTable).Rows
            If page Is Nothing OrElse 位置 = 列数 * 段数 Then
                page = New List(Of c印刷_Cell)
                m印刷処理.PrintDataListOfList.Add(page)
                If 位置 = 列数 * 段数 Then 位置 = 0
            End If
            Dim x As Integer = (位置 Mod 列数) * w + 60, y As Integer = (位置 \ 列数) * h + 40, 幅 As Integer = w - 120
            m印刷処理.AddCell(page, x, y, 幅, 50, If(r("郵便番号").ToString = "", "", "〒" & r("郵便番号").ToString), 10, False, , font)
            m印刷処理.AddCell(page, x, y + 60, 幅, 110, If(CBool(iResult("都道府県省略")), "", r("住所1").ToString) & r("住所2").ToString & r("住所3").ToString, 11, False, , font)
            m印刷処理.AddCell(page, x, y + 170, 幅, 55, r("住所4").ToString, 11, False, , font)
            m印刷処理.AddCell(page, x, y + 240, 幅, 90, r("宛名").ToString, 15, False, , font)
            m印刷処理.AddCell(page, x, y + 330, 幅, 55, r("利用者名").ToString, 10, False, , font)
            位置 += 1
        Next
    End Sub
End Class
