' Uploads data exported from the local database to a remote server over HTTP, under the cloud ID
' held by this instance. Each public upload entry point first asks the server to confirm the cloud
' ID and the client clock. It then exports tables or files into zip archives, mostly inside a
' fresh temporary folder, and streams each archive as a hand-built multipart POST. Any result
' other than Success stops the sequence at once, and an exception becomes ProviderError. The
' stored previous-upload time is written only after every upload in a run succeeds, so a failed
' run starts again from the same point.
Imports System.IO
Imports System.Net
Imports System.Web
Imports Newtonsoft.Json

Public Class ElneroUploader
    ''' <summary>
    ''' Cloud ID sent with every check and upload. It is set once at construction and never changed
    ''' afterwards.
    ''' </summary>
    Private ReadOnly _cloudId As String

    Public Sub New()
        ' Reads the cloud ID from the database. The Friend constructor below takes one directly
        ' and skips the database.
        _cloudId = FcDbAdapter.GetクラウドID()
    End Sub

    Friend Sub New(クラウドID As String)
        _cloudId = クラウドID
    End Sub

    ''' <summary>
    ''' Uploads the given CSV text, then two registration tables, then three user and staff tables,
    ''' in that fixed order. Returns the first result that is not Success, or Success after
    ''' recording the upload time.
    ''' </summary>
    Public Function UploadWith売上情報(売上情報CSV As String) As ElneroUploaderResult
        Dim methodName = System.Reflection.MethodBase.GetCurrentMethod().Name
        LogWriter.WriteInfo($"{methodName} 開始▼", Nothing)

        Dim result As ElneroUploaderResult

        ' Each step returns its result as soon as it is not Success. The Finally block still logs
        ' the end with whatever result was set.
        Try
            result = CheckCloudId()
            If result <> ElneroUploaderResult.Success Then Return result

            result = CheckTimeGap()
            If result <> ElneroUploaderResult.Success Then Return result

            Dim parameter As New CsvExportParameter

            ' The upload timestamp is now with sub-seconds dropped, minus one second: a call at
            ' 10:15:30.742 gives 10:15:29. The same value names every uploaded file and is stored
            ' as the previous-upload time at the end.
            parameter.CurrentUploadDateTime = TruncateMilliseconds(DateTime.Now).AddSeconds(-1)
            ' The sales-based previous time bounds the first three uploads. It is replaced before
            ' the user and staff tables are exported.
            parameter.PreviousUploadDateTime = FcDbAdapter.Get前回アップロード日時_売上()
            result = UploadCsvZip("売上情報", parameter.CurrentUploadDateTime, 売上情報CSV)
            If result <> ElneroUploaderResult.Success Then Return result

            ' The first name is the upload data type and names the file. The second name is passed
            ' only to the export.
            result = UploadCsvZipFile("M_登録情報_保険外サービス", "M_登録情報_保険外サービス_201910", parameter)
            If result <> ElneroUploaderResult.Success Then Return result

            result = UploadCsvZipFile("M_登録情報_居住サービス", "M_登録情報_居住サービス_201910", parameter)
            If result <> ElneroUploaderResult.Success Then Return result

            ' The three user and staff tables use a different previous-upload time, read from the
            ' database.
            parameter.PreviousUploadDateTime = FcDbAdapter.Get前回アップロード日時_売上Or利用者職員()

            result = UploadCsvZipFile("M_利用者_個人", parameter)
            If result <> ElneroUploaderResult.Success Then Return result

            result = UploadCsvZipFile("M_登録情報_職員", parameter)
            If result <> ElneroUploaderResult.Success Then Return result

            result = UploadCsvZipFile("M_利用者情報_被保険者証", parameter)
            If result <> ElneroUploaderResult.Success Then Return result

            ' Reached only when every upload succeeded. After any failure the stored time is
            ' unchanged, so the next call exports again from the same previous time.
            FcDbAdapter.Set前回アップロード日時_売上(parameter.CurrentUploadDateTime)

            result = ElneroUploaderResult.Success

            Return result
        Catch ex As Exception
            ' Any exception, including a WebException raised by an HTTP error status, becomes
            ' ProviderError and is logged.
            result = ElneroUploaderResult.ProviderError
            LogWriter.WriteException(ex)
            Return result
        Finally
            LogWriter.WriteInfo($"{methodName} 終了▲", result)
        End Try
    End Function

    ''' <summary>
    ''' Uploads only the three user and staff tables. allRows reaches the export through the
    ''' parameter. On success it stores the user/staff previous-upload time, not the sales one.
    ''' </summary>
    Public Function Upload利用者職員情報(allRows As Boolean) As ElneroUploaderResult
        Dim methodName = System.Reflection.MethodBase.GetCurrentMethod().Name
        LogWriter.WriteInfo($"{methodName} 開始▼", Nothing)

        Dim result As ElneroUploaderResult

        Try
            result = CheckCloudId()
            If result <> ElneroUploaderResult.Success Then Return result

            result = CheckTimeGap()
            If result <> ElneroUploaderResult.Success Then Return result

            Dim parameter As New CsvExportParameter
            parameter.AllRows = allRows
            parameter.PreviousUploadDateTime = FcDbAdapter.Get前回アップロード日時_売上Or利用者職員()
            ' Same timestamp rule as the sales upload: truncated to the second, then set one
            ' second earlier.
            parameter.CurrentUploadDateTime = TruncateMilliseconds(DateTime.Now).AddSeconds(-1)

            result = UploadCsvZipFile("M_利用者_個人", parameter)
            If result <> ElneroUploaderResult.Success Then Return result

            result = UploadCsvZipFile("M_登録情報_職員", parameter)
            If result <> ElneroUploaderResult.Success Then Return result

            result = UploadCsvZipFile("M_利用者情報_被保険者証", parameter)
            If result <> ElneroUploaderResult.Success Then Return result

            FcDbAdapter.Set前回アップロード日時_利用者職員(parameter.CurrentUploadDateTime)

            result = ElneroUploaderResult.Success

            Return result
        Catch ex As Exception
            result = ElneroUploaderResult.ProviderError
            LogWriter.WriteException(ex)
            Return result
        Finally
            LogWriter.WriteInfo($"{methodName} 終了▲", result)
        End Try
    End Function

    ''' <summary>
    ''' Packs the listed files into one hex-encoded CSV, zips it and uploads it as 国保連請求 in a single
    ''' request. No previous-upload time is read or stored.
    ''' </summary>
    Public Function UploadValderiaFiles(valderiaFileInfos As IEnumerable(Of ElneroUploaderValderiaFileInfo)) As ElneroUploaderResult
        Dim methodName = System.Reflection.MethodBase.GetCurrentMethod().Name
        LogWriter.WriteInfo($"{methodName} 開始▼", Nothing)

        Dim result As ElneroUploaderResult

        Try
            result = CheckCloudId()
            If result <> ElneroUploaderResult.Success Then Return result

            result = CheckTimeGap()
            If result <> ElneroUploaderResult.Success Then Return result

            Dim uploadDateTime = TruncateMilliseconds(DateTime.Now).AddSeconds(-1)
            ' A timestamp plus a new GUID keeps repeated or overlapping calls from sharing a
            ' temporary folder.
            Dim tempDir As String = Path.Combine(Path.GetTempPath(), $"{DateTime.Now:yyyyMMddHHmmss}{Guid.NewGuid()}")

            Directory.CreateDirectory(tempDir)

            Dim csvFilePath As String = CreateValderiaUploadFile(valderiaFileInfos, tempDir, uploadDateTime)

            ' csvFilePath is already rooted, so Path.Combine returns the changed path as is. The
            ' zip therefore lands beside the CSV inside tempDir.
            Dim zipFilePath As String = Path.Combine(tempDir, Path.ChangeExtension(csvFilePath, ".zip"))

            CsvExport.CompressToZipFile(csvFilePath, zipFilePath)

            ' This result is returned as is after the folder is removed, even when it is not
            ' Success.
            result = UploadCsvZipFile("国保連請求", uploadDateTime, zipFilePath)

            Directory.Delete(tempDir, True)

            Return result
        Catch ex As Exception
            result = ElneroUploaderResult.ProviderError
            LogWriter.WriteException(ex)
            Return result
        Finally
            LogWriter.WriteInfo($"{methodName} 終了▲", result)
        End Try
    End Function

    ''' <summary>
    ''' Posts the cloud ID as a url-encoded form. Returns ServerError if the server reports an
    ''' exception; otherwise the response's Success flag chooses between Success and
    ''' CloudIdNotFound.
    ''' </summary>
    Public Function CheckCloudId() As ElneroUploaderResult
        Dim request = CreatePostRequest("CheckCloudId")

        Using reqStream = request.GetRequestStream()
            ' ParseQueryString on an empty string gives a collection whose ToString url-encodes
            ' the pairs. For example, the value a&b is sent as CloudId=a%26b.
            Dim parameters = HttpUtility.ParseQueryString("")
            parameters.Add("CloudId", _cloudId)
            Dim postBytes = System.Text.Encoding.UTF8.GetBytes(parameters.ToString())

            reqStream.Write(postBytes, 0, postBytes.Length)
        End Using

        Dim result = GetJsonResponse(request)

        If Not ValidateServerResult(result) Then Return ElneroUploaderResult.ServerError

        If DirectCast(result("Success"), Boolean) Then
            Return ElneroUploaderResult.Success
        Else
            Return ElneroUploaderResult.CloudIdNotFound
        End If
    End Function

    ''' <summary>
    ''' Sends the local clock reading and reads ClientFastSeconds back. Positive values mean the
    ''' client is ahead and map toward TimeFast.
    ''' </summary>
    Friend Function CheckTimeGap() As ElneroUploaderResult
        Dim request = CreatePostRequest("CheckTimeGap")

        Using reqStream = request.GetRequestStream()
            Dim parameters = HttpUtility.ParseQueryString("")
            ' The time is formatted with the current culture's default date and time pattern.
            parameters.Add("ClientTime", GetNow().ToString())
            Dim postBytes = System.Text.Encoding.UTF8.GetBytes(parameters.ToString())

            reqStream.Write(postBytes, 0, postBytes.Length)
        End Using

        Dim result = GetJsonResponse(request)

        If Not ValidateServerResult(result) Then Return ElneroUploaderResult.ServerError

        Dim gap As Integer = CInt(result("ClientFastSeconds"))

        ' The tolerance is under a minute either way: 59 or -59 pass, 60 gives TimeFast, and -75
        ' gives TimeSlow.
        If gap >= 60 Then
            Return ElneroUploaderResult.TimeFast
        ElseIf gap <= -60 Then
            Return ElneroUploaderResult.TimeSlow
        Else
            Return ElneroUploaderResult.Success
        End If
    End Function

    ''' <summary>
    ''' Compresses the CSV text in memory under fileBaseName and sends it through the stream
    ''' overload. The stream is disposed once the upload returns.
    ''' </summary>
    Friend Function UploadCsvZip(fileBaseName As String, curUploadDate As DateTime, csv As String) As ElneroUploaderResult
        Using zipStream = CsvExport.CompressToZipStream(fileBaseName, csv)
            Return UploadCsvZip(fileBaseName, curUploadDate, zipStream)
        End Using
    End Function

    ''' <summary>
    ''' Exports one table into a zip in its own temporary folder and uploads it with the parameter's
    ''' current upload time. The folder is deleted after the upload returns or throws.
    ''' </summary>
    Friend Function UploadCsvZipFile(dataType As String, parameter As CsvExportParameter) As ElneroUploaderResult
        Dim tempDir As String = Path.Combine(Path.GetTempPath(), $"{DateTime.Now:yyyyMMddHHmmss}{Guid.NewGuid()}")

        Directory.CreateDirectory(tempDir)

        Dim zipFilePath As String = Path.Combine(tempDir, "UploadCsvZipFile.zip")

        CsvExport.ExportTableToZipFile(dataType, parameter, zipFilePath)

        Try
            Return UploadCsvZipFile(dataType, parameter.CurrentUploadDateTime, zipFilePath)
        Finally
            Directory.Delete(tempDir, True)
        End Try
    End Function

    ''' <summary>
    ''' Two-name variant: both names go to the export, but only dataType1 names the uploaded file.
    ''' </summary>
    Friend Function UploadCsvZipFile(dataType1 As String, dataType2 As String, parameter As CsvExportParameter) As ElneroUploaderResult
        Dim tempDir As String = Path.Combine(Path.GetTempPath(), $"{DateTime.Now:yyyyMMddHHmmss}{Guid.NewGuid()}")

        Directory.CreateDirectory(tempDir)

        Dim zipFilePath As String = Path.Combine(tempDir, "UploadCsvZipFile.zip")

        CsvExport.ExportTableToZipFile(dataType1, dataType2, parameter, zipFilePath)

        Try
            Return UploadCsvZipFile(dataType1, parameter.CurrentUploadDateTime, zipFilePath)
        Finally
            Directory.Delete(tempDir, True)
        End Try
    End Function

    ''' <summary>
    ''' Opens the zip file for reading and streams it. The file stays open only while the upload
    ''' runs.
    ''' </summary>
    Friend Function UploadCsvZipFile(dataType As String, curUploadDate As DateTime, zipPath As String) As ElneroUploaderResult
        Using zipStream = File.OpenRead(zipPath)
            Return UploadCsvZip(dataType, curUploadDate, zipStream)
        End Using
    End Function

    ''' <summary>
    ''' Builds a multipart/form-data body by hand: the CloudId and UploadDate fields, then one file
    ''' part holding the zip, followed by the boundary bytes.
    ''' </summary>
    Friend Function UploadCsvZip(dataType As String, curUploadDate As DateTime, zipStream As Stream) As ElneroUploaderResult
        LogWriter.WriteInfo(dataType, Nothing)

        ' The boundary comes from the clock ticks written in hex, so it changes from one request
        ' to the next.
        Dim boundary As String = "----------------------------" & DateTime.Now.Ticks.ToString("x")
        ' These bytes end the preceding part and open the next one. They are written after the
        ' fields and again after the zip.
        Dim boundaryBytes As Byte() = Text.Encoding.ASCII.GetBytes(vbCrLf & "--" & boundary & vbCrLf)
        Dim request = CreatePostRequest("UploadCsvZip", "multipart/form-data; boundary=" & boundary)

        ' With write buffering off, ContentLength must be set before the body is written. That is
        ' why the total is computed first.
        request.AllowWriteStreamBuffering = False

        Dim postBytes As Byte()

        ' The form fields are built in memory first so their exact byte count is known.
        Using reqStream As New MemoryStream
            Dim parameters As New Specialized.NameValueCollection From {
                {"CloudId", _cloudId},
                {"UploadDate", curUploadDate.ToString()}
            }

            WriteParametersToStream(reqStream, boundary, boundaryBytes, parameters)
            postBytes = reqStream.ToArray
        End Using

        ' The name joins the cloud ID, the upload time as yyyyMMddHHmmss and the data type with
        ' hyphens. GetZipHeaderBytes adds .zip to it.
        Dim fileBaseName As String = $"{_cloudId}-{curUploadDate:yyyyMMddHHmmss}-{dataType}"
        Dim zipHeaderBytes As Byte() = GetZipHeaderBytes("file", fileBaseName)
        ' This must equal the bytes actually written. For example, 300 field bytes, 120 header
        ' bytes, a 5,000-byte zip and 34 boundary bytes give 5,454. Writing more or fewer bytes
        ' than declared makes the request throw.
        Dim contentLength As Long = postBytes.Length + zipHeaderBytes.Length + zipStream.Length + boundaryBytes.Length

        request.ContentLength = contentLength

        Dim reqStream2 As Stream = request.GetRequestStream()

        reqStream2.Write(postBytes, 0, postBytes.Length)
        reqStream2.Write(zipHeaderBytes, 0, zipHeaderBytes.Length)

        ' The buffer holds at most 4,096 bytes and is never larger than the zip. An empty zip
        ' gives a zero-length buffer, so the first Read returns 0 and nothing is copied.
        Dim buffer As Byte() = New Byte(Math.Min(4096, CInt(zipStream.Length)) - 1) {}
        Dim recvSize As Integer = 0

        ' Copies the zip in chunks until Read returns 0. InlineAssignHelper lets the assignment
        ' sit inside the loop test.
        While InlineAssignHelper(recvSize, zipStream.Read(buffer, 0, buffer.Length)) > 0
            reqStream2.Write(buffer, 0, recvSize)
        End While

        reqStream2.Write(boundaryBytes, 0, boundaryBytes.Length)

        Dim result = GetJsonResponse(request)

        ' Success is returned once the response carries no server exception. The server's Success
        ' flag is checked only by the debug assertion.
        If Not ValidateServerResult(result) Then Return ElneroUploaderResult.ServerError

        Debug.Assert(DirectCast(result("Success"), Boolean))

        Return ElneroUploaderResult.Success
    End Function

    ''' <summary>
    ''' Writes a header row, then one row per file with ShinsaMonth, TeikyoMonths, office number and
    ''' name, the file name, and the file's bytes as hex. An empty list gives a file with only the
    ''' header row.
    ''' </summary>
    Friend Function CreateValderiaUploadFile(valderiaFileInfos As IEnumerable(Of ElneroUploaderValderiaFileInfo), tempDir As String, uploadDateTime As DateTime) As String
        Dim filePath As String = Path.Combine(tempDir, "国保連請求.csv")

        Using writer = New CsvWriter(filePath, False)
            writer.WriteLine("ShinsaNengetsu", "TeikyoNengetsu", "JigyoshoNumber", "JigyoshoName", "FileName", "FileBody")
            For Each info In valderiaFileInfos
                Dim fileBody As Byte() = File.ReadAllBytes(info.FilePath)
                ' Hex without separators, so bytes 0A FF become 0aff. Each row is therefore about
                ' twice the size of its file.
                Dim fileBodyHex As String = BitConverter.ToString(fileBody).Replace("-", "").ToLower()

                writer.WriteField(info.ShinsaMonth.ToString("yyyyMM"))
                ' All TeikyoMonths go into one field as yyyyMM values joined by commas.
                writer.WriteField(String.Join(",", (From t In info.TeikyoMonths Select t.ToString("yyyyMM"))))
                writer.WriteField(info.JigyoshoNumber)
                writer.WriteField(info.JigyoshoName)
                writer.WriteField(Path.GetFileName(info.FilePath))
                writer.WriteField(fileBodyHex)
                writer.WriteLine()
            Next
        End Using

        Return filePath
    End Function

    ''' <summary>
    ''' Clock source for CheckTimeGap. It is Overridable so a subclass can supply a fixed time.
    ''' </summary>
    Friend Overridable Function GetNow() As DateTime
        Return DateTime.Now
    End Function

    Private Shared Function CreatePostRequest(action As String, Optional contentType As String = "application/x-www-form-urlencoded") As HttpWebRequest
        ' Nothing is inserted between the configured URL and Upload, so the setting's own ending
        ' decides the path separator.
        Dim uri As String = $"{My.Settings.FcElneroServerUrl}{"Upload"}/{action}"

        Console.WriteLine(uri)

        Dim ret As HttpWebRequest = System.Net.WebRequest.Create(uri)

        ret.Method = "POST"
        ret.ContentType = contentType
        ret.Headers.Add(HttpRequestHeader.Pragma.ToString(), "no-cache")
        ' -1 is an infinite timeout, so a stalled server blocks the caller indefinitely.
        ret.Timeout = -1
        ret.KeepAlive = True

        Return ret
    End Function

    Private Shared Sub WriteParametersToStream(reqStream As System.IO.Stream, boundary As String, boundaryBytes As Byte(), parameters As Specialized.NameValueCollection)
        ' Each field part starts with CRLF, the boundary line and its header, then the value. No
        ' trailing CRLF is added because the next boundary line supplies it.
        Dim template As String = vbCrLf & "--" & boundary & vbCrLf & "Content-Disposition: form-data; name=""{0}"";" & vbCrLf & vbCrLf & "{1}"

        For Each key As String In parameters
            Dim headerContent = String.Format(template, key, parameters(key))
            Dim headerBytes = Text.Encoding.UTF8.GetBytes(headerContent)

            reqStream.Write(headerBytes, 0, headerBytes.Length)
        Next

        ' This closes the last field and opens the file part that GetZipHeaderBytes starts.
        reqStream.Write(boundaryBytes, 0, boundaryBytes.Length)
    End Sub

    ''' <summary>
    ''' Header for the file part. The filename gets .zip appended, and the content type is
    ''' application/octet-stream.
    ''' </summary>
    Private Shared Function GetZipHeaderBytes(formName As String, fileBaseName As String) As Byte()
        Dim template As String = "Content-Disposition: form-data; name=""{0}""; filename=""{1}""" & vbCrLf & "Content-Type: application/octet-stream" & vbCrLf & vbCrLf

        Dim content = String.Format(template, formName, $"{fileBaseName}.zip")

        Return Text.Encoding.UTF8.GetBytes(content)
    End Function

    Private Shared Sub WriteZipToStream(reqStream As Stream, boundaryBytes As Byte(), formName As String, fileBaseName As String, zipStream As MemoryStream)
        Dim headerBytes = GetZipHeaderBytes(formName, fileBaseName)

        reqStream.Write(headerBytes, 0, headerBytes.Length)

        zipStream.WriteTo(reqStream)

        reqStream.Write(boundaryBytes, 0, boundaryBytes.Length)
    End Sub

    ''' <summary>
    ''' Reads the whole body as text, echoes it to the console and parses it as a flat JSON object
    ''' into a dictionary. A non-success HTTP status makes GetResponse throw WebException instead.
    ''' </summary>
    Private Function GetJsonResponse(request As HttpWebRequest) As IDictionary(Of String, Object)
        Using response = DirectCast(request.GetResponse(), HttpWebResponse)
            Using sr = New StreamReader(response.GetResponseStream())
                Dim responseText = sr.ReadToEnd()

                Console.WriteLine(responseText)

                Return JsonConvert.DeserializeObject(Of IDictionary(Of String, Object))(responseText)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' A response is rejected only when it contains the Exception.FullString key, and that text is
    ''' logged. The method is Overridable so the rule can be replaced.
    ''' </summary>
    Friend Overridable Function ValidateServerResult(result As IDictionary(Of String, Object)) As Boolean
        If result.ContainsKey("Exception.FullString") Then
            LogWriter.WriteInfo(result("Exception.FullString").ToString, Nothing)
            Return False
        End If

        Return True
    End Function

    Private Shared Function InlineAssignHelper(Of T)(ByRef target As T, ByVal value As T) As T
        target = value
        Return value
    End Function

    ''' <summary>
    ''' Drops everything below one second by subtracting ticks mod TicksPerSecond (10,000,000), and
    ''' keeps the original Kind.
    ''' </summary>
    Private Shared Function TruncateMilliseconds(d As DateTime) As DateTime
        Return New DateTime(d.Ticks - d.Ticks Mod TimeSpan.TicksPerSecond, d.Kind)
    End Function
End Class
