Partial Public Module fc
    ''' <summary>
    ''' Passwords handed to the programs on their command line.
    ''' </summary>
    Public Class TextCryption
        ''' <summary>
        ''' No part of the project encrypts such a password, so no cipher is known: the text is
        ''' taken as it is given.
        ''' </summary>
        Public Shared Function Decrypt(ByVal iText As String) As String
            Return iText
        End Function
    End Class
End Module
