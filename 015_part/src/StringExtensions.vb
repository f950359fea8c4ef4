Imports System.Runtime.CompilerServices

''' <summary>
''' The code calls fc.ToInt on a string as s.ToInt or s.ToInt(False): this form goes to it.
''' </summary>
Module StringExtensions
    <Extension()>
    Public Function ToInt(ByVal s As String, Optional ByVal isカンマ除去 As Boolean = False) As Integer
        Return FCLib.fc.ToInt(s, isカンマ除去)
    End Function
End Module
