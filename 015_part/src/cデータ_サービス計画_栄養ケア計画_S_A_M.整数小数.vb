Partial Public Class cデータ_サービス計画_栄養ケア計画_S_A_M

    ' A value such as "52.3" is edited as its whole part ("52") and its decimal part ("3").
    Private Shared Function Get整数(ByVal v As String) As String
        Return Split(v & "", ".")(0)
    End Function

    Private Shared Function Get小数(ByVal v As String) As String
        Dim p As String() = Split(v & "", ".")
        Return If(p.Length > 1, p(1), "")
    End Function

    Private Shared Sub Set整数(ByRef v As String, ByVal i整数 As String)
        Dim s小数 As String = Get小数(v)
        v = i整数 & If(s小数 = "", "", "." & s小数)
    End Sub

    Private Shared Sub Set小数(ByRef v As String, ByVal i小数 As String)
        v = Get整数(v) & If(i小数 & "" = "", "", "." & i小数)
    End Sub

End Class
