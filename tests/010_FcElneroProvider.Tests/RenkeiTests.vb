' Calls the RenkeiRiyosha and RenkeiStaff clients against the web service whose data folder
' WebData fills. Each test uses a fresh cloud code, so no earlier data can match. The resident
' test goes search, register, search, bundle, in that order, because each step relies on the one
' before. The staff test writes the service's staff list with WriteData first, then asks for one
' cloud ID.
Imports FcElneroProvider
Imports FcElneroProvider.RenkeiModels
Imports Newtonsoft.Json
Imports Xunit

Public Class RenkeiTests
    ''' <summary>
    ''' A new GUID without hyphens for each test instance.
    ''' </summary>
    Private ReadOnly _cloudCode As String = Guid.NewGuid().ToString("N")

    <Fact>
    Public Async Function Residents_AreSearchedRegisteredAndBundled() As Task
        Dim renkei As New RenkeiRiyosha
        Dim convert As New FcElneroProvider.Convert
        Dim seibetsu = convert.GetSeibetsuCode(False, True)

        Dim before = Await renkei.CsuSearch(_cloudCode, "ヤマダ", "ハナコ", "1940/04/01", seibetsu, "")
        ' Nothing is registered yet under the fresh code, so the search must fail.
        Assert.Equal("NG", before.response_code)

        Dim regist = Await renkei.CsuRegist(_cloudCode, "山田", "ヤマダ", "花子", "ハナコ", "1940/04/01", seibetsu,
                                            "900-0001", "沖縄県", "那覇市", "1-1", "", "098-000-0000", "", "", "")
        Assert.Equal("OK", regist.response_code)

        ' Searched again with "2" where seibetsu was passed at registration; the converted table
        ' must also show "2".
        Dim found = Await renkei.CsuSearch(_cloudCode, "ヤマダ", "ハナコ", "1940/04/01", "2", "900-0001")
        Dim table = convert.GetConvertDatatable(found.riyosha_list)
        Assert.Equal(1, table.Rows.Count)
        Assert.Equal(regist.tm_riyosha_id, table.Rows(0)("TMID"))
        ' 氏名 is the family and given names joined by one space.
        Assert.Equal("山田 花子", table.Rows(0)("氏名"))
        Assert.Equal("2", table.Rows(0)("性別"))

        Assert.Equal("OK", (Await renkei.CsuBundle(_cloudCode, regist.tm_riyosha_id, "R0001")).response_code)
        Assert.Equal("OK", (Await renkei.CsuBundle_SA(_cloudCode, regist.tm_riyosha_id, "SA0001")).response_code)
        ' An unknown resident id must be refused.
        Assert.Equal("NG", (Await renkei.CsuBundle(_cloudCode, "unknown", "R0001")).response_code)
    End Function

    <Fact>
    Public Async Function StaffInfo_IsGotForTheCloudId() As Task
        Dim staff = {
            New GetStaffInfoResultModel With {.tm_staff_id = "S1", .shimei = New UserNameModel With {.sei = "佐藤"},
                .cloud_staff_list = New List(Of CloudStaffModel) From {New CloudStaffModel With {.cloud_id = "C1", .staff_id = "001"}}},
            New GetStaffInfoResultModel With {.tm_staff_id = "S2", .shimei = New UserNameModel With {.sei = "鈴木"},
                .cloud_staff_list = New List(Of CloudStaffModel) From {New CloudStaffModel With {.cloud_id = "C2", .staff_id = "002"}}}}
        WriteData($"staff/{_cloudCode}.json", JsonConvert.SerializeObject(staff))

        ' Two staff are stored, so asking for C2 checks that only the matching one, S2, is
        ' returned.
        Dim response = Await New RenkeiStaff().GetStaffInfo(_cloudCode, "C2")

        Assert.Equal("OK", response.response_code)
        Assert.Equal("S2", Assert.Single(response.staff_list).tm_staff_id)
        Assert.Equal("002", response.staff_list(0).cloud_staff_list(0).staff_id)
    End Function
End Class
