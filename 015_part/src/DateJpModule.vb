Module DateJpModule
    ''' <summary>
    ''' Unqualified IsDate calls in this namespace resolve here and go to FCLib.DateJp.IsDate.
    ''' </summary>
    Public Function IsDate(expression As Object) As Boolean
        Return FCLib.DateJp.IsDate(expression)
    End Function
End Module
