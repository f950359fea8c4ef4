''' <summary>Printing of sheet 2: one table row per row of the plan, under sheet 1's header.</summary>
Partial Public Class cデータ_施設計画書_計画書2
    Public Sub PrintKeikakusyo2(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), ByVal K1Data As cデータ_施設計画書_計画書1)
        Dim w As Integer = m印刷処理.PrintableSize.Width
        Dim rows As New List(Of String())
        For Each r As cデータ_施設計画書_計画書2_行 In 行データ_リスト
            ' Each row's nine values line up with the nine headings, in the same order; the need's
            ' heading and its text share the first cell on two lines.
            rows.Add({r.課題_見出し & vbCrLf & r.課題, r.長期目標, r.長期目標_期間, r.短期目標, r.短期目標_期間, r.サービス内容, r.提供事業所, r.頻度, r.期間})
        Next
        ' u is a twentieth of the width. The first eight columns take 19 u, and the last column
        ' takes the rest; for example, width 2010 gives u 100 and a last column of 110.
        Dim u As Integer = w \ 20
        K1Data.s_Print行リスト(PrintDataListOfList, "第２表", "施設サービス計画書（２）",
            {"生活全般の解決すべき課題（ニーズ）", "長期目標", "（期間）", "短期目標", "（期間）", "サービス内容", "担当者", "頻度", "期間"},
            {u * 3, u * 3, u * 2, u * 3, u * 2, u * 3, u * 2, u, w - u * 19}, rows)
    End Sub
End Class
