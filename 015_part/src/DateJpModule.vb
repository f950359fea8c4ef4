Module DateJpModule
    ''' <summary>
    ''' Unqualified IsDate calls in this namespace resolve here and go to FCLib.DateJp.IsDate.
    ''' </summary>
    Public Function IsDate(expression As Object) As Boolean
        Return FCLib.DateJp.IsDate(expression)
    End Function
    ''' <summary>The form s.IsDate the code calls on a string.</summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Function IsDate(ByVal s As String) As Boolean
        Return FCLib.DateJp.IsDate(s)
    End Function
End Module
