' Calls the remote user-linking endpoints: searching for an existing user, registering one, and
' linking an identifier to a record, in a plain and an SA variant. Every method follows the same
' path. It builds a RenkeiModels request, logs it with the start time, POSTs it as JSON through a
' fresh client from FcElneroClient, deserializes the body into the matching response type, logs
' that, and returns it. No state is shared between calls. The HTTP status is not inspected, so the
' outcome is read only from the deserialized body.
Imports Newtonsoft.Json
Imports System.Web.Http
Imports System.Net.Http
Imports System.Net.Http.Formatting

Public Class RenkeiRiyosha

    ''' <summary>
    ''' Sends the kana name parts with seinengappi, seibetsu and zip. sei and mei stay null in the
    ''' JSON.
    ''' </summary>
    Async Function CsuSearch(cloud_code As String, sei_kana As String, mei_kana As String,
                         seinengappi As String, seibetsu As String, zip As String) _
                        As Task(Of RenkeiModels.CsuSearch_Response)
        '【処理内容】2-1-1_ユーザー多重登録チェック要求 の実行
        Dim request = New RenkeiModels.CsuSearch_Request() With {
                            .cloud_code = cloud_code,
                            .shimei = New RenkeiModels.UserNameModel() With {
                                .sei_kana = sei_kana,
                                .mei_kana = mei_kana
                            },
                            .seinen_gappi = seinengappi,
                            .seibetsu = seibetsu,
                            .zip = zip
                        }
        Dim response As RenkeiModels.CsuSearch_Response
        Dim _currentTime As DateTime
        ' The start time is logged as HH:mm:ss only, with no date part.
        _currentTime = DateTime.Now()
        '////////////////////////////////////////////////////////////////
        LogWriter.WriteInfo("CsuSearch ▼ : " & _currentTime.ToString("HH:mm:ss"), request)
        ' Each call creates its own client and disposes it when the block ends. The Accept header
        ' added below therefore never builds up across calls.
        using client as HttpClient = FcElneroClient.CreateElneroClient()
            Dim json = JsonConvert.SerializeObject(request)
            client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))
            Dim requestContent = New StringContent(json, System.Text.Encoding.UTF8, "application/json")
            Dim url As String = FcElneroClient.Url_3_1
            ' Awaiting here hands control back to the caller until the reply arrives. A network
            ' failure surfaces as an exception from the awaited task, since nothing here catches
            ' it.
            Dim httpResponseMessage = Await client.PostAsync(url, requestContent)
            Dim responseText = Await httpResponseMessage.Content.ReadAsStringAsync()
            ' Deserialization ignores the HTTP status, so an error reply whose body is not JSON
            ' makes this line throw.
            response = JsonConvert.DeserializeObject(Of RenkeiModels.CsuSearch_Response)(responseText)
            _currentTime = DateTime.Now()
            ' The end log records the parsed response object, not the raw text.
            LogWriter.WriteInfo("CsuSearch ▲ : " & _currentTime.ToString("HH:mm:ss"), response)
        End Using
        Return response
        '////////////////////////////////////////////////////////////////
    End function

    ''' <summary>
    ''' Registers a user with the full name, kana and contact details. The reply's tm_riyosha_id is
    ''' the same kind of identifier that CsuBundle takes.
    ''' </summary>
    Async Function CsuRegist(cloud_code As String, sei As String, sei_kana As String, mei As String, mei_kana As String,
                         seinengappi As String, seibetsu As String, zip As String,
                         jusho1 As String, jusho2 As String, jushoSonota1 As String, jushoSonota2 As String,
                         tel As String, mobile As String, fax As String, eMail As String) _
                        As Task(Of RenkeiModels.CsuRegist_Response)
        '【処理内容】2-1-2_利用者紐づけ登録要求 の実行
        Dim request = New RenkeiModels.CsuRegist_Request() With {
                            .cloud_code = cloud_code,
                            .shimei = New RenkeiModels.UserNameModel() With {
                                .sei = sei,
                                .sei_kana = sei_kana,
                                .mei = mei,
                                .mei_kana = mei_kana
                            },
                            .seinen_gappi = seinengappi,
                            .seibetsu = seibetsu,
                            .renrakusaki = New RenkeiModels.ContactModel() With
                            {
                                .zip = zip,
                                .jusho_1 = jusho1,
                                .jusho_2 = jusho2,
                                .jusho_sonota_1 = jushoSonota1,
                                .jusho_sonota_2 = jushoSonota2,
                                .tel = tel,
                                .mobile = mobile,
                                .fax = fax,
                                .email = eMail
                            }
                        }
        Dim response As RenkeiModels.CsuRegist_Response
        Dim _currentTime As DateTime
        _currentTime = DateTime.Now()
        '////////////////////////////////////////////////////////////////
        LogWriter.WriteInfo("CsuRegist ▼ : " & _currentTime.ToString("HH:mm:ss"), request)
        using client As HttpClient = FcElneroClient.CreateElneroClient()
            Dim json = JsonConvert.SerializeObject(request)
            client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))
            Dim requestContent = New StringContent(json, System.Text.Encoding.UTF8, "application/json")
            ' Same request pattern as CsuSearch, posted to Url_3_2.
            Dim url As String = FcElneroClient.Url_3_2
            Dim httpResponseMessage = Await client.PostAsync(url, requestContent)
            Dim responseText = Await httpResponseMessage.Content.ReadAsStringAsync()
            response = JsonConvert.DeserializeObject(Of RenkeiModels.CsuRegist_Response)(responseText)
            _currentTime = DateTime.Now()
            LogWriter.WriteInfo("CsuRegist ▲ : " & _currentTime.ToString("HH:mm:ss"), response)
        End Using
        Return response
        '////////////////////////////////////////////////////////////////
        End Function

    ''' <summary>
    ''' Links tmRiyoshaId to fcRiyoshaId under cloud_code. The reply carries only the common
    ''' response fields.
    ''' </summary>
    Async Function CsuBundle(cloud_code As String, tmRiyoshaId As String, fcRiyoshaId As String) _
                        As Task(Of RenkeiModels.CsuBundle_Response)
        '【処理内容】2-1-3_利用者紐づけ処理 の実行
        Dim request = New RenkeiModels.CsuBundle_Request() With {
                            .cloud_code = cloud_code,
                            .tm_riyosha_id = tmRiyoshaId,
                            .fc_riyosha_id = fcRiyoshaId
                        }
        Dim response As RenkeiModels.CsuBundle_Response
        Dim _currentTime As DateTime
        _currentTime = DateTime.Now()
        '////////////////////////////////////////////////////////////////
        LogWriter.WriteInfo("CsuBundle ▼ : " & _currentTime.ToString("HH:mm:ss"), request)
        using client As HttpClient = FcElneroClient.CreateElneroClient()
            Dim json = JsonConvert.SerializeObject(request)
            client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))
            Dim requestContent = New StringContent(json, System.Text.Encoding.UTF8, "application/json")
            ' Same request pattern, posted to Url_3_3.
            Dim url As String = FcElneroClient.Url_3_3
            Dim httpResponseMessage = Await client.PostAsync(url, requestContent)
            Dim responseText = Await httpResponseMessage.Content.ReadAsStringAsync()
            response = JsonConvert.DeserializeObject(Of RenkeiModels.CsuBundle_Response)(responseText)
            _currentTime = DateTime.Now()
            LogWriter.WriteInfo("CsuBundle ▲ : " & _currentTime.ToString("HH:mm:ss"), response)
        End Using
        Return response
        '////////////////////////////////////////////////////////////////
    End Function

    ' 新規.SA利用者紐づけ
    Async Function CsuBundle_SA(cloud_code As String, tmRiyoshaId As String, saRiyoshaId As String) _
                        As Task(Of RenkeiModels.CsuBundle_SA_Response)
        '【処理内容】2-1-3_利用者紐づけ(SA連携) の実行
        Dim request = New RenkeiModels.CsuBundle_SA_Request() With {
                            .cloud_code = cloud_code,
                            .tm_riyosha_id = tmRiyoshaId,
                            .sa_riyosha_id = saRiyoshaId
                        }
        ' Same as CsuBundle, but sends sa_riyosha_id and posts to Url_3_4.
        Dim response As RenkeiModels.CsuBundle_SA_Response
        Dim _currentTime As DateTime
        _currentTime = DateTime.Now()
        '////////////////////////////////////////////////////////////////
        LogWriter.WriteInfo("CsuBundle_SA ▼ : " & _currentTime.ToString("HH:mm:ss"), request)
        using client As HttpClient = FcElneroClient.CreateElneroClient()
            Dim json = JsonConvert.SerializeObject(request)
            client.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))
            Dim requestContent = New StringContent(json, System.Text.Encoding.UTF8, "application/json")
            Dim url As String = FcElneroClient.Url_3_4
            Dim httpResponseMessage = Await client.PostAsync(url, requestContent)
            Dim responseText = Await httpResponseMessage.Content.ReadAsStringAsync()
            response = JsonConvert.DeserializeObject(Of RenkeiModels.CsuBundle_SA_Response)(responseText)
            _currentTime = DateTime.Now()
            LogWriter.WriteInfo("CsuBundle ▲ : " & _currentTime.ToString("HH:mm:ss"), response)
        End Using
        Return response
        '////////////////////////////////////////////////////////////////
    End Function

End Class
