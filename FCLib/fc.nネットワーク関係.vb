Imports System.Net.NetworkInformation

Partial Public Module xData
    ''' <summary>
    ''' This computer on the network.
    ''' </summary>
    Partial Public Class nネットワーク関係_DATA
        ''' <summary>
        ''' Set by GetNetworkInfo.
        ''' </summary>
        Public Shared IP_Address As String = ""

        Public Shared Function Isネットワークに接続済み() As Boolean
            Return NetworkInterface.GetIsNetworkAvailable()
        End Function

        ''' <summary>
        ''' Keeps this computer's first IPv4 address in IP_Address.
        ''' </summary>
        Public Shared Sub GetNetworkInfo()
            For Each a As System.Net.IPAddress In System.Net.Dns.GetHostAddresses(System.Net.Dns.GetHostName())
                If a.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                    IP_Address = a.ToString
                    Exit For
                End If
            Next
        End Sub
    End Class
End Module
