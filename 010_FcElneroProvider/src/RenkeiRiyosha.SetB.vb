' Wraps four user-linkage endpoints of the API at My.Settings.TmApiUrl: search, registration,
' bundle registration and mail-address linkage. Each shared async method copies its parameters
' into the matching RenkeiModels request, POSTs it as JSON, and deserializes the reply body into
' the matching response model. All four share one error rule: any exception during the post, the
' read or the parse becomes a response with response_code NG instead of reaching the caller. The
' methods keep no state between calls, so they may be called in any order.
Imports System.Net.Http
Imports System.Net.Http.Formatting
Imports Newtonsoft

Public Class RenkeiRiyosha

#Region "連携 - 利用者"
    ''' <summary>
    ''' 利用者検索
    ''' </summary>
    ''' <param name="cloud_code">クラウド契約コード</param>
    ''' <param name="sei">姓</param>
    ''' <param name="mei">名</param>
    ''' <param name="sei_kana">姓カナ</param>
    ''' <param name="mei_kana">名カナ</param>
    ''' <param name="seinen_gappi">生年月日</param>
    ''' <param name="seibetsu">性別</param>
    ''' <param name="zip">郵便番号</param>
    Public Shared Async Function CsuSearchAsync(cloud_code As String, sei As String, mei As String, sei_kana As String, mei_kana As String, seinen_gappi As String, seibetsu As String, zip As String) As Task(Of RenkeiModels.CsuSearch_Response)
        ' The name parts go into a nested UserNameModel, which becomes the request's shimei
        ' object.
        Dim shimei As New RenkeiModels.UserNameModel

        shimei.sei = sei
        shimei.sei_kana = sei_kana
        shimei.mei = mei
        shimei.mei_kana = mei_kana

        Dim req As New RenkeiModels.CsuSearch_Request

        req.cloud_code = cloud_code

        req.shimei = shimei
        req.seinen_gappi = seinen_gappi
        req.seibetsu = seibetsu
        req.zip = zip

        ' Created up front so the Catch block has an object to mark NG. If posting or parsing
        ' throws, this empty instance is what gets returned.
        Dim res As New RenkeiModels.CsuSearch_Response

        ' A new client is created and disposed on every call, and its default Accept header asks
        ' the server for JSON.
        Using client As New System.Net.Http.HttpClient()
            client.DefaultRequestHeaders.Accept.Add(
                        New System.Net.Http.Headers.MediaTypeWithQualityHeaderValue("application/json"))
            Dim result As HttpResponseMessage
            Dim responseValue As String
            Try
                ' The endpoint name is appended to TmApiUrl with no separator added, so the
                ' setting must already end with a slash for the result to be a valid path.
                result = Await client.PostAsJsonAsync(My.Settings.TmApiUrl & "CsuSearch", req)
                ' The HTTP status is not checked, and the body is read by blocking on Result. A
                ' reply whose body is not JSON makes the next line throw and ends in the Catch.
                responseValue = result.Content.ReadAsStringAsync().Result
                ' A body of JSON null deserializes to Nothing without throwing; in that case the
                ' method returns Nothing rather than an NG response.
                res = Newtonsoft.Json.JsonConvert.DeserializeObject(Of RenkeiModels.CsuSearch_Response)(responseValue)

            Catch ex As Exception
                res.response_code = "NG"
                ' Any message already on res is kept; otherwise the exception's Message is used.
                ' For a failure raised through Result, that Message is the AggregateException
                ' wrapper's text.
                If String.IsNullOrWhiteSpace(res.response_message) Then
                    res.response_message = ex.Message
                End If
            End Try
        End Using

        Return res
    End Function

    ''' <summary>
    ''' 利用者登録
    ''' </summary>
    ''' <param name="cloud_code">クラウド契約コード</param>
    ''' <param name="sei">姓</param>
    ''' <param name="mei">名</param>
    ''' <param name="sei_kana">姓カナ</param>
    ''' <param name="mei_kana">名カナ</param>
    ''' <param name="seinen_gappi">生年月日</param>
    ''' <param name="seibetsu">性別</param>
    ''' <param name="zip">郵便番号</param>
    ''' <param name="jusho_1">住所１</param>
    ''' <param name="jushos_2">住所２</param>
    ''' <param name="jusho_sonota_1">住所その他１</param>
    ''' <param name="jusho_sonota_2">住所その他２</param>
    ''' <param name="tel">電話番号</param>
    ''' <param name="mobile">携帯番号</param>
    ''' <param name="fax">FAX番号</param>
    ''' <param name="email">メールアドレス</param>
    Public Shared Async Function CsuRegistAsync(cloud_code As String, sei As String, mei As String, sei_kana As String, mei_kana As String, seinen_gappi As String, seibetsu As String, zip As String, jusho_1 As String, jushos_2 As String, jusho_sonota_1 As String, jusho_sonota_2 As String, tel As String, mobile As String, fax As String, email As String) As Task(Of RenkeiModels.CsuRegist_Response)
        Dim shimei As New RenkeiModels.UserNameModel

        shimei.sei = sei
        shimei.sei_kana = sei_kana
        shimei.mei = mei
        shimei.mei_kana = mei_kana

        ' Registration, unlike search, nests zip together with the address and contact fields in a
        ' ContactModel sent as renrakusaki.
        Dim renrakusaki As New RenkeiModels.ContactModel

        renrakusaki.zip = zip
        renrakusaki.jusho_1 = jusho_1
        ' The parameter named jushos_2 supplies jusho_2.
        renrakusaki.jusho_2 = jushos_2
        renrakusaki.jusho_sonota_1 = jusho_sonota_1
        renrakusaki.jusho_sonota_2 = jusho_sonota_2
        renrakusaki.tel = tel
        renrakusaki.mobile = mobile
        renrakusaki.fax = fax
        renrakusaki.email = email

        Dim req As New RenkeiModels.CsuRegist_Request

        req.cloud_code = cloud_code
        req.shimei = shimei
        req.seinen_gappi = seinen_gappi
        req.seibetsu = seibetsu
        req.renrakusaki = renrakusaki

        Dim res As New RenkeiModels.CsuRegist_Response

        Using client As New System.Net.Http.HttpClient()
            client.DefaultRequestHeaders.Accept.Add(
                        New System.Net.Http.Headers.MediaTypeWithQualityHeaderValue("application/json"))
            Dim result As HttpResponseMessage
            Dim responseValue As String
            Try
                ' The response's tm_riyosha_id comes only from the deserialized body, so on an NG
                ' result it stays Nothing.
                result = Await client.PostAsJsonAsync(My.Settings.TmApiUrl & "CsuRegist", req)
                responseValue = result.Content.ReadAsStringAsync().Result
                res = Newtonsoft.Json.JsonConvert.DeserializeObject(Of RenkeiModels.CsuRegist_Response)(responseValue)

            Catch ex As Exception
                res.response_code = "NG"
                If String.IsNullOrWhiteSpace(res.response_message) Then
                    res.response_message = ex.Message
                End If
            End Try
        End Using

        Return res
    End Function

    ''' <summary>
    ''' 利用者一括登録・更新
    ''' </summary>
    ''' <param name="cloud_code">クラウド契約コード</param>
    ''' <param name="tm_riyosha_id">利用者マスタID</param>
    ''' <param name="fc_riyosha_id">利用者ID</param>
    Public Shared Async Function CsuBundleAsync(cloud_code As String, tm_riyosha_id As String, fc_riyosha_id As String) As Task(Of RenkeiModels.CsuBundle_Response)
        ' The contract code and both IDs are sent unchanged, with no check for empty values.
        Dim req As New RenkeiModels.CsuBundle_Request

        req.cloud_code = cloud_code
        req.tm_riyosha_id = tm_riyosha_id
        req.fc_riyosha_id = fc_riyosha_id

        Dim res As New RenkeiModels.CsuBundle_Response

        Using client As New System.Net.Http.HttpClient()
            client.DefaultRequestHeaders.Accept.Add(
                        New System.Net.Http.Headers.MediaTypeWithQualityHeaderValue("application/json"))
            Dim result As HttpResponseMessage
            Dim responseValue As String
            Try
                ' Follows the same post, parse and NG-on-exception sequence as CsuSearchAsync,
                ' against the CsuBundle endpoint.
                result = Await client.PostAsJsonAsync(My.Settings.TmApiUrl & "CsuBundle", req)
                responseValue = result.Content.ReadAsStringAsync().Result
                res = Newtonsoft.Json.JsonConvert.DeserializeObject(Of RenkeiModels.CsuBundle_Response)(responseValue)

            Catch ex As Exception
                res.response_code = "NG"
                If String.IsNullOrWhiteSpace(res.response_message) Then
                    res.response_message = ex.Message
                End If
            End Try
        End Using

        Return res
    End Function

    ''' <summary>
    ''' 利用者メールアドレス連携
    ''' </summary>
    ''' <param name="cloud_code">クラウド契約コード</param>
    ''' <param name="tm_riyosha_id">利用者マスタID</param>
    ''' <param name="sa_riyosha_id">利用者メールアドレスID</param>
    Public Shared Async Function CsuBundle_SA_Async(cloud_code As String, tm_riyosha_id As String, sa_riyosha_id As String) As Task(Of RenkeiModels.CsuBundle_SA_Response)
        ' Same shape as CsuBundleAsync, except that the second ID is sa_riyosha_id and the
        ' endpoint is CsuBundle_SA.
        Dim req As New RenkeiModels.CsuBundle_SA_Request

        req.cloud_code = cloud_code
        req.tm_riyosha_id = tm_riyosha_id
        req.sa_riyosha_id = sa_riyosha_id

        Dim res As New RenkeiModels.CsuBundle_SA_Response

        Using client As New System.Net.Http.HttpClient()
            client.DefaultRequestHeaders.Accept.Add(
                        New System.Net.Http.Headers.MediaTypeWithQualityHeaderValue("application/json"))
            Dim result As HttpResponseMessage
            Dim responseValue As String
            Try
                result = Await client.PostAsJsonAsync(My.Settings.TmApiUrl & "CsuBundle_SA", req)
                responseValue = result.Content.ReadAsStringAsync().Result
                res = Newtonsoft.Json.JsonConvert.DeserializeObject(Of RenkeiModels.CsuBundle_SA_Response)(responseValue)

            Catch ex As Exception
                ' As in the other methods, failures are reported only through response_code and
                ' response_message, never as a thrown exception.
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
