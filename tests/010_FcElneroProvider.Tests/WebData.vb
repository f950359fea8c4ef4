Imports System.IO

''' <summary>
''' The data folder of the web stand-in (stubs/WebServer, started without arguments, so its data
''' sits beside WebServer.exe), where the tests put what the cloud service is to know.
''' </summary>
Module WebData
    Public ReadOnly DataDir As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory,
        "..", "..", "..", "..", "stubs", "WebServer", "bin", "Debug", "data", "elnero"))

    Public Sub WriteData(relativePath As String, text As String)
        Dim file = Path.Combine(DataDir, relativePath)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllText(file, text)
    End Sub
End Module
