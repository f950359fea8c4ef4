Partial Public Module xData
    Partial Public Class nネットワーク関係_DATA
        Public Shared Function コンピュータ名() As String
            Return Environment.MachineName
        End Function
    End Class
End Module
