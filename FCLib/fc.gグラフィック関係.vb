Partial Public Module xData
    ''' <summary>
    ''' Drawing helpers.
    ''' </summary>
    Partial Public Class gグラフィック関係_DATA
        ''' <summary>
        ''' Called once at the program's start, before any drawing; the members that hold drawing
        ''' state set it up here.
        ''' </summary>
        Public Shared Sub Init()
        End Sub
    End Class
End Module
