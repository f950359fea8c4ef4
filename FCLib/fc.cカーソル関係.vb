Partial Public Module xData
    ''' <summary>
    ''' Mouse cursor helpers.
    ''' </summary>
    Partial Public Structure cカーソル関係_DATA
        Public mI As Integer
    End Structure
End Module
