Partial Public Class xConst
    ''' <summary>
    ''' The sa password of the database: a placeholder. A field, since the program sets it per
    ''' instance.
    ''' </summary>
    Public Shared DB_PASSWORD As String = "<DB_PASSWORD>"
End Class
