Partial Public Module xData
    ''' <summary>
    ''' Mouse cursor helpers.
    ''' </summary>
    Partial Public Class cカーソル関係_DATA
    End Class
End Module
