''' <summary>
''' The table names that version iVer gave to tables of earlier versions. The list of renamed tables
''' is held nowhere in the program, so no old name is known: f_Find_FromOld answers "" (no new name).
''' </summary>
Public Class ConvertTableName
    Public Sub New(ByVal iVer As Integer)
    End Sub

    Public Function f_Find_FromOld(ByVal iOld As String) As String
        Return ""
    End Function
End Class
