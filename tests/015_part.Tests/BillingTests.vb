' Each test builds its inputs through the engine's own shared methods, which fill a holder passed
' by reference or append to a list, and then asserts on the values those methods derived.
Imports Xunit

''' <summary>Rules of the billing engine: terminal-care periods, the month's insurance card, public-fund days and count caps.</summary>
Public Class BillingTests
    <Fact>
    Public Sub TerminalCareDays_SplitIntoTheTiersBeforeDeath()
        Dim d As Date = Nothing
        Dim days As List(Of Integer) = cV4_請求_月単位情報.Calcターミナケア加算期間("U1", 202403, Nothing, #3/1/2024#, #3/31/2024#, #3/31/2024#, d)
        Assert.Equal({31, 27, 2, 1}, days.ToArray)
        ' With the date argument left as Nothing, only the first slot holds a count, the 10 days
        ' from 1 to 10 March, and the remaining three slots hold -1.
        Assert.Equal({10, -1, -1, -1}, cV4_請求_月単位情報.Calcターミナケア加算期間("U1", 202403, Nothing, #3/1/2024#, #3/10/2024#, Nothing, d).ToArray)
    End Sub

    <Fact>
    Public Sub InsuranceCard_ChangeOfCareLevelMidMonth()
        Dim h As c請求_保険証情報 = Nothing
        ' The lambda fixes every card field except the period and care level, so the two calls on
        ' the same holder model one month's change of level.
        Dim add = Sub(i開始 As Date, i終了 As Date, i要介護度 As String) c請求_保険証情報.Make保険証情報(h, #4/1/2024#, i開始, i終了, "131003", "0000000001", i要介護度, True,
                          "", "", "", Nothing, 0, "", "", "", "", "", 0, "", 0, "", 0, "", 0, 90, "", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        add(#4/1/2024#, #4/14/2024#, "要介護１")
        add(#4/15/2024#, #4/30/2024#, "要介護３")
        ' The change day is the day of the month on which the second card starts, 15 April.
        Assert.Equal(15, h.月途中_変更日)
        Assert.Equal("要介護３", h.月末の要介護度)
        Assert.Equal(26750, h.月内_最高支給限度額)
        Assert.False(h.Is予防)
    End Sub

    <Fact>
    Public Sub PublicFundDays_AndMonthlyCaps()
        Dim funds As New List(Of c請求_公費情報) From {
            New c請求_公費情報 With {.有効期間_開始 = #4/1/2024#, .有効期間_終了 = #4/10/2024#},
            New c請求_公費情報 With {.有効期間_開始 = #4/5/2024#, .有効期間_終了 = #4/30/2024#}}
        ' The two periods overlap on 5 to 10 April; tier 1 counts 1 to 4 April (4 days), tier 4
        ' counts the overlap (6) and tier 2 counts 11 to 30 April (20).
        Assert.Equal(4, c請求_公費情報.Get日割用_公費対象日数(funds, #4/1/2024#, #4/30/2024#, 1))
        Assert.Equal(6, c請求_公費情報.Get日割用_公費対象日数(funds, #4/1/2024#, #4/30/2024#, 4))
        Assert.Equal(20, c請求_公費情報.Get日割用_公費対象日数(funds, #4/1/2024#, #4/30/2024#, 2))
        Dim caps As New List(Of c請求最大回数_定義)
        Dim 月 As c請求最大回数_定義 = c請求最大回数_定義.Add(caps, "51", "6123", "J1", False, en.スケジュール_算定単位.一月につき, 0)
        Assert.Equal(1, 月.Calc割当て可能_回数(3))
        ' A second Add with the same keys grants nothing, so the one monthly count already granted
        ' is seen through it.
        Assert.Equal(0, c請求最大回数_定義.Add(caps, "51", "6123", "J1", False, en.スケジュール_算定単位.一月につき, 0).Calc割当て可能_回数(1))
        ' A per-visit or per-day unit grants every count asked for.
        Assert.Equal(5, c請求最大回数_定義.Add(caps, "51", "1111", "J1", False, en.スケジュール_算定単位.一回または一日につき, 0).Calc割当て可能_回数(5))
    End Sub

    <Fact>
    Public Sub ReductionCertificate_RenewedMidMonth_CoversTheMonthFromItsFirstDay()
        Dim certs As New List(Of c請求_負担額減額)
        Dim add = Sub(i開始 As Date, i終了 As Date) c請求_負担額減額.Add(certs, #4/1/2024#, "1", i開始, i終了, "", Nothing, 0, 0, 0, 390, 0, 370, 0, 0,
                          New Dictionary(Of String, Boolean) From {{"51", True}}, "", "", "")
        add(#8/1/2023#, #4/10/2024#)
        add(#4/11/2024#, #7/31/2025#)
        ' The renewal replaces the old certificate for the month, and as a lone certificate does, counts from the 1st.
        Assert.Equal(#7/31/2025#, certs.Single.有効期間_終了)
        ' The call fills this three-flag array in place.
        Dim 判定(2) As Boolean
        c請求_負担額減額.Get減額認定対象判定リスト(certs, "51", #4/5/2024#, 判定)
        Assert.True(判定(0))
        ' The old certificate listed again after its renewal does not take the month back.
        add(#8/1/2023#, #4/10/2024#)
        Assert.Equal(#7/31/2025#, certs.Single.有効期間_終了)
    End Sub
End Class
