Partial Public Module xData
    Partial Public Class nネットワーク関係_DATA
        ''' <summary>The computer's name in capitals, as Windows gives it (Mono gives the host name as it is).</summary>
        Public Shared Function コンピュータ名() As String
            Return UCase(Environment.MachineName)
        End Function

        ''' <summary>
        ''' True when the computer answers a ping within a second.
        ''' </summary>
        Public Shared Function IsPing成功(ByVal iHost As String) As Boolean
            Try
                Return New System.Net.NetworkInformation.Ping().Send(iHost, 1000).Status = System.Net.NetworkInformation.IPStatus.Success
            Catch ex As System.Net.NetworkInformation.PingException
                Return False
            End Try
        End Function
    End Class
End Module
