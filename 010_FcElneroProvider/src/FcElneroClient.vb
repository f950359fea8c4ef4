Imports System.Net.Http

''' <summary>
''' The HTTP client of the JSON link API (TmApiUrl setting) and the names of its endpoints.
''' </summary>
Friend Class FcElneroClient

    Public Const Url_2_4 As String = "GetStaffInfo"
    Public Const Url_3_1 As String = "CsuSearch"
    Public Const Url_3_2 As String = "CsuRegist"
    Public Const Url_3_3 As String = "CsuBundle"
    Public Const Url_3_4 As String = "CsuBundle_SA"

    ''' <summary>
    ''' A new client whose base address is TmApiUrl, so the endpoint names above resolve under it.
    ''' </summary>
    Public Shared Function CreateElneroClient() As HttpClient
        Return New HttpClient() With {.BaseAddress = New Uri(My.Settings.TmApiUrl)}
    End Function

End Class
