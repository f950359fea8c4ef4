' Fetches one staff member's details from the GetStaffInfo endpoint by contract code and cloud ID.
' It uses the same JSON post, parse and NG-on-exception pattern as RenkeiRiyosha.
Imports System.Net.Http
Imports System.Net.Http.Formatting
Imports Newtonsoft

Public Class RenkeiStaff

#Region "連携 - スタッフ"

    ''' <summary>
    ''' スタッフ情報取得
    ''' </summary>
    ''' <param name="cloud_code">クラウド契約コード</param>
    ''' <param name="cloud_id">クラウドID</param>
    Public Shared Async Function GetStaffInfoAsync(cloud_code As String, cloud_id As String) As Task(Of RenkeiModels.GetStaffInfo_Response)
        Dim req As New RenkeiModels.GetStaffInfo_Request

        req.cloud_code = cloud_code
        req.cloud_id = cloud_id

        ' Returned as-is if posting or parsing throws, so callers should test response_code before
        ' reading the staff fields.
        Dim res As New RenkeiModels.GetStaffInfo_Response

        Using client As New System.Net.Http.HttpClient()
            client.DefaultRequestHeaders.Accept.Add(
                        New System.Net.Http.Headers.MediaTypeWithQualityHeaderValue("application/json"))
            Dim result As HttpResponseMessage
            Dim responseValue As String
            Try
                result = Await client.PostAsJsonAsync(My.Settings.TmApiUrl & "GetStaffInfo", req)
                responseValue = result.Content.ReadAsStringAsync().Result
                res = Newtonsoft.Json.JsonConvert.DeserializeObject(Of RenkeiModels.GetStaffInfo_Response)(responseValue)

            Catch ex As Exception
                ' Any exception, including one from a body that is not JSON, yields NG and the
                ' exception message unless a message is already present.
                res.response_code = "NG"
                If String.IsNullOrWhiteSpace(res.response_message) Then
                    res.response_message = ex.Message
                End If
            End Try
        End Using

        Return res
    End Function

#End Region


End Class
