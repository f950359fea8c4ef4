' Fetches staff information for a cloud code and cloud ID from the remote service. It uses the
' same request pattern as RenkeiRiyosha: build the request model, log it, POST it as JSON through
' a client from FcElneroClient, then deserialize, log and return the reply.
Imports Newtonsoft.Json
Imports System.Web.Http
Imports System.Net.Http
Imports System.Net.Http.Formatting

Public Class RenkeiStaff

    ''' <summary>
    ''' Returns the deserialized reply, whose staff_list holds the matching staff records. Errors
    ''' from the HTTP call or from JSON parsing pass to the caller uncaught.
    ''' </summary>
    Async Function GetStaffInfo(cloud_code As String, cloud_id As String) _
                        As Task(Of RenkeiModels.GetStaffInfo_Response)
        '【処理内容】2-2-4_職員情報取得要求の実行
        Dim request = New RenkeiModels.GetStaffInfo_Request() With {
                            .cloud_code = cloud_code,
                            .cloud_id = cloud_id
                        }
        Dim response As RenkeiModels.GetStaffInfo_Response
        Dim _currentTime As DateTime
        _currentTime = DateTime.Now()
        '////////////////////////////////////////////////////////////////
        LogWriter.WriteInfo("GetStaffInfo ▼ : " & _currentTime.ToString("HH:mm:ss"), request)
        using client As HttpClient = FcElneroClient.CreateElneroClient()
            Dim json = JsonConvert.SerializeObject(request)
            client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))
            Dim requestContent = New StringContent(json, System.Text.Encoding.UTF8, "application/json")
            ' Url_2_4 is the only part of the plumbing that differs from the user-linking calls.
            Dim url As String = FcElneroClient.Url_2_4
            Dim httpResponseMessage = Await client.PostAsync(url, requestContent)
            Dim responseText = Await httpResponseMessage.Content.ReadAsStringAsync()
            response = JsonConvert.DeserializeObject(Of RenkeiModels.GetStaffInfo_Response)(responseText)
            _currentTime = DateTime.Now()
            LogWriter.WriteInfo("GetStaffInfo ▲ : " & _currentTime.ToString("HH:mm:ss"), response)
        End Using
        Return response
        '////////////////////////////////////////////////////////////////
        End Function

End Class
