Option Explicit On

''' <summary>Counting and display helpers of the statistics screens (only the formatting ones so far).</summary>
Partial Public Class c統計情報

    ''' <summary>The number in the given format, followed by the unit text.</summary>
    Public Shared Function EditNum(ByVal i値 As Double, ByVal i書式 As String, ByVal i単位 As String) As String
        Return Format(i値, i書式) & i単位
    End Function

    ''' <summary>The value with the given number of decimals (a percentage or an average).</summary>
    Public Shared Function EditPercent(ByVal i値 As Double, ByVal i小数桁数 As Integer) As String
        Return Format(i値, "#,##0" & If(0 < i小数桁数, "." & StrDup(i小数桁数, "0"c), ""))
    End Function

End Class
