' Drives ElneroUploader against UploadDb's database and the web service's data folder, then opens
' each zip the service stored for this test's cloud ID and compares the CSV inside. The
' constructor resets the rows, registers the cloud ID in cloudids.txt and sets clock_offset.txt to
' 0, because tests change these shared files. TakeUploads reads the uploads and then deletes them,
' so each later check sees only what came after.
Imports System.IO
Imports FcElneroProvider
Imports Ionic.Zip
Imports Xunit

Public Class UploadTests
    ''' <summary>
    ''' "C" plus eight hex digits, an ID no other test instance uses.
    ''' </summary>
    Private ReadOnly _cloudId As String = "C" & Guid.NewGuid().ToString("N").Substring(0, 8)

    Public Sub New()
        UploadDb.Reset(_cloudId)
        WriteData("cloudids.txt", _cloudId)
        WriteData("clock_offset.txt", "0")
    End Sub

    ''' <summary>
    ''' The data lines of an uploaded CSV (its header, the table's columns, left out).
    ''' </summary>
    Private Shared Function Rows(csv As String) As String()
        ' Splitting on CRLF with empty pieces dropped means a trailing line break adds no row;
        ' Skip(1) drops the header.
        Return csv.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Skip(1).ToArray()
    End Function

    <Fact>
    Public Sub Sales_AreUploadedWithTheTables_AndLaterOnlyWhatChanged()
        Dim sales = """利用者"",""金額""" & vbCrLf & """U1"",""1000"""
        Assert.Equal(ElneroUploaderResult.Success, New ElneroUploader().UploadWith売上情報(sales))

        Dim files = TakeUploads()
        ' A first sales upload also sends five tables; the keys are sorted ordinally to compare
        ' with a fixed list.
        Assert.Equal({"M_利用者_個人", "M_利用者情報_被保険者証", "M_登録情報_保険外サービス", "M_登録情報_居住サービス", "M_登録情報_職員", "売上情報"},
                     files.Keys.OrderBy(Function(k) k, StringComparer.Ordinal))
        Assert.Equal(sales, files("売上情報"))
        ' A service in the 201910 table is sent from there only.
        Dim services = Rows(files("M_登録情報_保険外サービス"))
        ' UploadDb puts K1 and K2 in the older table and K1 in the 201910 one. Two rows come back:
        ' K2 with its older name, and K1 named おむつ代, not 旧おむつ代.
        Assert.Equal(2, services.Length)
        Assert.Contains("""K2""", services(0))
        Assert.Contains("""理美容代""", services(0))
        Assert.Contains("""K1""", services(1))
        Assert.Contains("""おむつ代""", services(1))
        ' The first upload leaves deleted rows out.
        Dim residents = Rows(files("M_利用者_個人"))
        ' U2 was inserted with a deletion stamp, so only U1 is sent.
        Assert.Single(residents)
        Assert.Contains("""U1""", residents(0))

        ' The next one sends the rows changed since, deleted ones too.
        Threading.Thread.Sleep(2100)
        ' Points FCLib at the ini that UploadDb.Reset wrote and renews its data access, so the
        ' delete reaches the database the uploader reads.
        FCLib.fc.IniFc = New FCLib.cIniFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FirstCare.ini"))
        FCLib.PropRes.SQL_DbName = ""
        FCLib.fc._AdoObj_ReNew(False)
        With FCLib.fc.AdoObj_Upd ' deleted as 015 deletes a resident: its data access stamps the row
            .GetRs_Update("M_利用者_個人", "[PK_利用者] = 'U1'") : .Delete() : .Update()
        End With
        Threading.Thread.Sleep(1100) ' an upload takes what was stamped up to a second before it
        Assert.Equal(ElneroUploaderResult.Success, New ElneroUploader().UploadWith売上情報(sales))
        files = TakeUploads()
        residents = Rows(files("M_利用者_個人"))
        ' U1 is sent again because its row now has a newer stamp.
        Assert.Single(residents)
        Assert.Contains("""U1""", residents(0))
        ' Staff did not change, so its CSV holds only the header.
        Assert.Empty(Rows(files("M_登録情報_職員")))
    End Sub

    <Fact>
    Public Sub Upload_IsRefused_ForAnUnregisteredCloudId_OrAClockOffByAMinute()
        ' An empty cloudids.txt means the service knows no cloud ID.
        WriteData("cloudids.txt", "")
        Assert.Equal(ElneroUploaderResult.UnregisteredCloudId, New ElneroUploader().UploadWith売上情報("x"))
        WriteData("cloudids.txt", _cloudId)
        WriteData("clock_offset.txt", "-61")
        ' An offset of -61 gives OverOneMonthInAdvance and 61 gives OverOneMonthAgo, the latter
        ' checked on the other upload kind.
        Assert.Equal(ElneroUploaderResult.OverOneMonthInAdvance, New ElneroUploader().UploadWith売上情報("x"))
        WriteData("clock_offset.txt", "61")
        Assert.Equal(ElneroUploaderResult.OverOneMonthAgo, New ElneroUploader().Upload利用者職員情報(False))
        WriteData("clock_offset.txt", "0")
        ' The refused uploads must have stored nothing.
        Assert.Empty(TakeUploads())
    End Sub

    <Fact>
    Public Sub ResidentsAndStaff_AreUploaded_AllRowsAgainWhenAsked()
        Assert.Equal(ElneroUploaderResult.Success, New ElneroUploader().Upload利用者職員情報(False))
        Dim files = TakeUploads()
        ' No 売上情報 here, only the three resident and staff tables.
        Assert.Equal({"M_利用者_個人", "M_利用者情報_被保険者証", "M_登録情報_職員"}, files.Keys.OrderBy(Function(k) k, StringComparer.Ordinal))
        Assert.Contains("""鈴木""", Assert.Single(Rows(files("M_登録情報_職員"))))

        ' True resends every row, so 鈴木 comes again even though nothing changed.
        Assert.Equal(ElneroUploaderResult.Success, New ElneroUploader().Upload利用者職員情報(True))
        Assert.Contains("""鈴木""", Assert.Single(Rows(TakeUploads()("M_登録情報_職員"))))
        Assert.Equal(ElneroUploaderResult.Success, New ElneroUploader().Upload利用者職員情報(False))
        ' The next False upload finds nothing newer and sends only the header.
        Assert.Empty(Rows(TakeUploads()("M_登録情報_職員")))
    End Sub

    <Fact>
    Public Sub BillingFiles_AreUploadedAsOneCsv_AndAServerErrorIsReported()
        Dim file = Path.Combine(Path.GetTempPath(), "SEIKYU_" & _cloudId & ".CSV")
        ' The bytes 0A and FF must appear in FileBody as lowercase hex, 0aff.
        IO.File.WriteAllBytes(file, {&HA, &HFF})
        Dim infos = {New ElneroUploaderValderiaFileInfo With {.FilePath = file, .JigyoshoNumber = "4710000001", .JigyoshoName = "テスト苑",
                                                              .ShinsaMonth = #5/1/2024#, .TeikyoMonths = {#3/1/2024#, #4/1/2024#}}}

        Dim result = New ElneroUploader().UploadValderiaFiles(infos)

        Assert.True(result.IsSuccess(), result.GetMessage())
        ' ShinsaMonth 2024-05-01 gives 202405; the two TeikyoMonths are joined with a comma as
        ' 202403,202404. Every field is quoted and each line ends in CRLF.
        Assert.Equal("""ShinsaNengetsu"",""TeikyoNengetsu"",""JigyoshoNumber"",""JigyoshoName"",""FileName"",""FileBody""" & vbCrLf &
                     $"""202405"",""202403,202404"",""4710000001"",""テスト苑"",""{Path.GetFileName(file)}"",""0aff""" & vbCrLf,
                     TakeUploads()("国保連請求"))

        ' The server cannot store the upload (a file stands where its folder goes).
        WriteData(Path.Combine("uploads", _cloudId), "")
        ' The failure must come back as ErrorOnServer rather than as an exception.
        Assert.Equal(ElneroUploaderResult.ErrorOnServer, New ElneroUploader().UploadValderiaFiles(infos))
        ' Removes the blocking file, so it does not outlive the test, and then the billing file.
        IO.File.Delete(Path.Combine(DataDir, "uploads", _cloudId))
        IO.File.Delete(file)
    End Sub

    ''' <summary>
    ''' The CSV in each zip the service got for this cloud ID, by data type, and clears them.
    ''' </summary>
    Private Function TakeUploads() As Dictionary(Of String, String)
        Dim dir = Path.Combine(DataDir, "uploads", _cloudId)
        Dim result As New Dictionary(Of String, String)
        ' No folder means nothing was uploaded, so the dictionary stays empty.
        If Not Directory.Exists(dir) Then Return result
        For Each zipPath In Directory.GetFiles(dir, "*.zip")
            Dim name = Path.GetFileNameWithoutExtension(zipPath)
            ' The name must be the cloud ID, a dash, 14 digits and a dash.
            Assert.Matches($"^{_cloudId}-\d{{14}}-", name)
            ' Entry names are read as Shift_JIS, so Japanese names such as 売上情報.csv compare equal.
            Using zip = ZipFile.Read(zipPath, New ReadOptions With {.Encoding = Text.Encoding.GetEncoding("shift_jis")})
                Dim entry = Assert.Single(zip.Entries)
                ' Skips the cloud ID plus 16 characters (dash, 14 digits, dash); with a
                ' 9-character ID this starts at index 25.
                Dim dataType = name.Substring(_cloudId.Length + 16)
                Assert.Equal(dataType & ".csv", entry.FileName)
                Using reader As New StreamReader(entry.OpenReader())
                    result(dataType) = reader.ReadToEnd()
                End Using
            End Using
        Next
        ' Deleting the folder leaves the next call only the uploads made after this one.
        Directory.Delete(dir, True)
        Return result
    End Function
End Class
