Partial Public Module xData
    Partial Public Structure nネットワーク関係_DATA
        Public Function コンピュータ名() As String
            Return Environment.MachineName
        End Function
    End Structure
End Module
