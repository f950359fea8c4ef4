''' <summary>
''' Exposes a single public string constant, SQL_DEFINE_TEXT, to the rest of the program.
''' </summary>
Module mBackup
    Public Const SQL_DEFINE_TEXT As String = ""
End Module
