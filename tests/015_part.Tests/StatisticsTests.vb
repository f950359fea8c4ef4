' Checks that the statistics pages' per-care-manager totals count only the chosen manager's
' residents, by sex and care level and by household, and take only that manager's hours.
Imports Xunit

''' <summary>The counts of the TOP screens' statistics pages (c統計情報).</summary>
Public Class StatisticsTests
    <Fact>
    Public Sub Residents_AreCountedBySexCareLevelAndHousehold_OfTheChosenCareManager()
        Dim a As New c統計情報.cCareManager With {.Key = "A", .勤務時間 = 40}
        a.利用者List.AddRange({New cCashRiyosya With {.seibetu = "男", .Setai = "ひとり暮らし"}, New cCashRiyosya With {.seibetu = "女", .Setai = ""}})
        a.要介護度List.AddRange({"要介護３", "要支援１"})
        Dim b As New c統計情報.cCareManager With {.Key = "B", .勤務時間 = 20}
        b.利用者List.Add(New cCashRiyosya With {.seibetu = "女", .Setai = "夫婦のみ世帯"})
        b.要介護度List.Add("経過介護")
        ' VB array bounds are upper bounds, so m and f hold eight care-level counts each and h
        ' holds four household counts.
        Dim m(7), f(7), h(3) As Integer, 時間 As Double
        c統計情報.Sum合計_ケアマネごと(New List(Of c統計情報.cCareManager) From {a, b}, "A", m(0), m(1), m(2), m(3), m(4), m(5), m(6), m(7),
                                  f(0), f(1), f(2), f(3), f(4), f(5), f(6), f(7), h(0), h(1), h(2), h(3), 時間)
        ' With key "A", A's male resident with 要介護３ lands in m(5) and the female with 要支援１ in
        ' f(0); B's resident adds nothing.
        Assert.Equal({0, 0, 0, 0, 0, 1, 0, 0}, m)
        Assert.Equal({1, 0, 0, 0, 0, 0, 0, 0}, f)
        ' ひとり暮らし counts in h(0) and the blank household in h(3).
        Assert.Equal({1, 0, 0, 1}, h)
        ' A's 40 hours alone; B's 20 are not added.
        Assert.Equal(40.0, 時間)
    End Sub
End Class
