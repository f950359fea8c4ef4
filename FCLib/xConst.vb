Partial Public Class xConst
    ''' <summary>
    ''' The sa password of the database: a placeholder. A field, since the program sets it per
    ''' instance.
    ''' </summary>
    Public Shared DB_PASSWORD As String = "<DB_PASSWORD>"

    ''' <summary>
    ''' The name the program gives the residence-fee records.
    ''' </summary>
    Public Shared Function Get居住サービス_名称() As String
        Return "居住サービス"
    End Function
End Class
