Partial Public Module xData
    ''' <summary>
    ''' File and folder helpers.
    ''' </summary>
    Partial Public Structure fファイル関係_DATA
        Public mI As Integer
    End Structure
End Module
