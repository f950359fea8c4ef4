Partial Public Module xData
    ''' <summary>
    ''' Date helpers, Western and Japanese-era.
    ''' </summary>
    Partial Public Structure d日付関係_DATA
        Public mI As Integer

        ''' <summary>
        ''' Now, or with is日付のみ today at 00:00.
        ''' </summary>
        Public Function 当日(Optional ByVal is日付のみ As Boolean = False) As Date
            If is日付のみ Then Return Today
            Return Now
        End Function

        ''' <summary>
        ''' e.g. "2024/04/01 09:05:00".
        ''' </summary>
        Public Function 西暦YMDHMS(ByVal iDate As Date) As String
            Return iDate.ToString("yyyy\/MM\/dd HH\:mm\:ss")
        End Function

        ''' <summary>
        ''' e.g. "令和06年04月01日 09時05分00秒" (no "/" or ":", so it can name a file).
        ''' </summary>
        Public Function 和暦YMDHMS(ByVal iDate As Date) As String
            Dim 元号 As String = ""
            Dim 年 As Integer = 0
            get元号と年(iDate, 元号, 年)
            Return 元号 & 年.ToString("00") & iDate.ToString("年MM月dd日 HH時mm分ss秒")
        End Function

        Private Shared ReadOnly 元号一覧 As Object(,) = {
            {#5/1/2019#, "令和"}, {#1/8/1989#, "平成"}, {#12/25/1926#, "昭和"}, {#7/30/1912#, "大正"}, {#1/1/1868#, "明治"}}

        Private Sub get元号と年(ByVal iDate As Date, ByRef o元号 As String, ByRef o年 As Integer)
            For i As Integer = 0 To 元号一覧.GetLength(0) - 1
                Dim 開始 As Date = CDate(元号一覧(i, 0))
                If 開始 <= iDate Then
                    o元号 = CStr(元号一覧(i, 1))
                    o年 = iDate.Year - 開始.Year + 1
                    Return
                End If
            Next
            o元号 = ""
            o年 = iDate.Year
        End Sub
    End Structure
End Module
