Imports FCLib

''' <summary>
''' The facility schedule screen's provision sheet shown over the whole view area. It paints the rows as the
''' one-row view does; the Shared marks (the day after a service type went over its unit limit, the day the
''' care level changed) are set by the screen after each calculation and drawn by both views.
''' </summary>
Public Class Myビュー_施設系_提供票
    Inherits Myビュー_提供票_1行表示

    ''' <summary>Service type → the day its units went over the limit (0: not over).</summary>
    Public Shared _My単位数超過の翌日List As New Dictionary(Of String, Integer)
    Public Shared _My単位数超過日_色 As Color = Color.Red
    ''' <summary>The day of the month the care level changed (0: no change).</summary>
    Public Shared _My要介護度変更日 As Integer
    Public Shared _My要介護度変更日_色 As Color = Color.Blue

    Public Shared Function get__My単位数超過の翌日(iサービス種類 As String) As Integer
        Dim d As Integer
        Return If(_My単位数超過の翌日List.TryGetValue(iサービス種類, d), d, 0)
    End Function

End Class
