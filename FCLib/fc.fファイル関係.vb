Partial Public Module xData
    ''' <summary>
    ''' File and folder helpers.
    ''' </summary>
    Partial Public Class fファイル関係_DATA
    End Class
End Module
