''' <summary>
''' Error codes of the transmission check. The message table itself is in none of the program's files,
''' so a message names its code and the caller appends the detail.
''' </summary>
Public Class Ver4対応_伝送エラーコード表
    Public Shared Function Get伝送エラーメッセージ(iコード As String) As String
        Return "[" & iコード & "]"
    End Function
End Class
