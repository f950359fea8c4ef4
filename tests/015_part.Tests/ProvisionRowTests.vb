' Checks three rules of the row class cV4_提供票_月間DB_データ in one test: which add-on codes take a
' default for service type 21, the care level read from a service name, and an option code not
' linked to its parent row. The shared codes these rules compare against are assigned before the
' calls that read them.
Imports Xunit

''' <summary>Rules of a provision-sheet row (cV4_提供票_月間DB_データ) the schedule screen reads.</summary>
Public Class ProvisionRowTests
    <Fact>
    Public Sub HomeCareAddOnFollowsNursing_CareLevelFromName_AwayChargeNotLinkedToParent()
        cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算１ = "6101" : cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算２ = "6102"
        cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算３ = "6103" : cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算４ = "6104"
        Dim r As New cV4_提供票_月間DB_データ With {.サービス種類 = "21"}
        ' With the codes assigned above, 6103 and 6104 pass whatever the two flags are, and 6101
        ' with False and True does not.
        Assert.True(r.Isオプション行_短期生活_在宅中重度者受入加算デフォルト値設定("6103", #4/1/2024#, True, True))
        Assert.True(r.Isオプション行_短期生活_在宅中重度者受入加算デフォルト値設定("6104", #4/1/2024#, False, False))
        Assert.False(r.Isオプション行_短期生活_在宅中重度者受入加算デフォルト値設定("6101", #4/1/2024#, False, True))
        Assert.Equal("要介護３", cV4_提供票_月間DB_データ.Get要介護度fromサービス名称(202404, "21", "単独短期生活Ⅰ３"))
        Assert.Equal("要支援２", cV4_提供票_月間DB_データ.Get要介護度fromサービス名称(202404, "24", "予防単独短期生活Ⅰ2"))
        cV4_月間スケジュール51_福祉施設.Code外泊時費用 = "6300"
        Assert.False(cV4_提供票_月間DB_データ.Isオプション行_親と連動_サービス種類("51", "6300"))
        Assert.True(cV4_提供票_月間DB_データ.Isオプション行_親と連動_サービス種類("51", "6101"))
    End Sub
End Class
