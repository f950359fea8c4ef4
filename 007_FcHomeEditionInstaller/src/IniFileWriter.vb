''' <summary>
''' Stores FirstCareV7_ plus the edition code as db under MSEE in the upper-cased FIRSTCARE.INI
''' beside the exe.
''' </summary>
Public Class IniFileWriter
    Public Sub write(edition As String)
        Dim iniFile As New cIniFile(My.Application.Info.DirectoryPath & "\" & UCase("FirstCare.ini"))
        iniFile.PutString("MSEE", "db", "FirstCareV7_" & edition)
    End Sub
End Class
