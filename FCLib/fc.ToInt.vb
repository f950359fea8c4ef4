Partial Public Module fc
    ''' <summary>
    ''' The number s begins with, read as Val reads it: "3.都度" gives 3, Nothing or text gives 0.
    ''' With isカンマ除去 the thousands separators go first, so "1,100" gives 1100.
    ''' </summary>
    Public Function ToInt(ByVal s As String, ByVal isカンマ除去 As Boolean) As Integer
        If s Is Nothing Then Return 0
        If isカンマ除去 Then s = s.Replace(",", "")
        Return CInt(Val(s))
    End Function
End Module
