Imports FCLib

Partial Public Class c請求_公費情報

    ''' <summary>
    ''' The days from i開始日 to i終了日 on which the funds valid that day make up the combination of row i行 of
    ''' the 公費含む arrays (1: first, 2: second, 3: third, 4: first and second, 5: first and third, 6: second
    ''' and third, 7: all three), as cV4_請求_基本.calc請求回数 lays them out.
    ''' </summary>
    Public Shared Function Get日割用_公費対象日数(ByVal i公費リスト As List(Of c請求_公費情報), ByVal i開始日 As Date, ByVal i終了日 As Date, ByVal i行 As Integer) As Integer
        Dim 行() As Integer = {0, 1, 2, 4, 3, 5, 6, 7}  ' bit pattern (first=1, second=2, third=4) -> row
        Dim n As Integer = 0
        For d As Integer = 0 To CInt((i終了日.Date - i開始日.Date).TotalDays)
            Dim 日 As Date = i開始日.Date.AddDays(d)
            Dim bits As Integer = 0
            For i As Integer = 0 To Math.Min(2, i公費リスト.Count - 1)
                If i公費リスト(i).有効期間_開始 <= 日 AndAlso 日 <= i公費リスト(i).有効期間_終了 Then bits = bits Or (1 << i)
            Next
            If 0 < bits AndAlso 行(bits) = i行 Then n += 1
        Next
        Return n
    End Function
End Class
