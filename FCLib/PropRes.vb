''' <summary>
''' Values the program holds while it runs: the database in use and the login user.
''' </summary>
Partial Public Class PropRes
    Public Shared Property SQL_ServerName As String = ""
    Public Shared Property SQL_Instance As String = ""
    Public Shared Property SQL_DbName As String = ""
    Public Shared Property LoginUserId As String = ""
End Class
