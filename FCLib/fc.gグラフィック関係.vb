Partial Public Module xData
    ''' <summary>
    ''' Drawing helpers.
    ''' </summary>
    Partial Public Structure gグラフィック関係_DATA
        Public mI As Integer

        ''' <summary>
        ''' Called once at the program's start, before any drawing; the members that hold drawing
        ''' state set it up here.
        ''' </summary>
        Public Sub Init()
        End Sub
    End Structure
End Module
