' Checks two schedule classes against a fresh SQL Server database, seeded per test, and the
' in-memory room cache. The first test reads one period's bookings and outings, asks about a
' resident at a given moment, and counts days of residence by two methods. The second clears a
' booking span across two months and checks which month's unit-count rows remain. Both point
' PropRes at the local SQLEXPRESS instance before seeding, so the classes under test read the new
' database.
Imports Xunit

''' <summary>The residents' stays and outings of a period (cデータ_利用者_スケジュール情報), read from the bookings and outings; and a booking clearing the month sheets (c施設系_スケジュールの月展開).</summary>
Public Class ScheduleTests
    <Fact>
    Public Sub StaysOfADay_MarkOutings_AndDaysOfResidenceCountBothWays()
        PropRes.SQL_ServerName = "127.0.0.1" : PropRes.SQL_Instance = "SQLEXPRESS"
        PropRes.SQL_DbName = SqlStandIn.NewDatabase("FirstCareV7_", SqlStandIn.DDL() & vbLf & "GO" & vbLf &
            "Insert Into [T_施設利用管理_部屋予約] ([FK_部屋コード],[FK_利用者],[開始日],[終了日],[利用形態],[ベッドの種類]) Values ('101.1','U1','2024-04-01','2024-04-30','ショート用','個室'), " &
            "('101.1','U4','2024-04-01','2024-04-05','特養用','多床室'), ('101.1','U4','2024-04-11','2024-04-20','特養用','多床室')" & vbLf &
            "Insert Into [T_施設利用管理_部屋予約] ([FK_部屋コード],[FK_利用者],[開始日],[終了日],[レコード削除情報]) Values ('101.1','U2','2024-04-01','2024-04-30','削除')" & vbLf &
            "Insert Into [T_日常業務_外出外泊] ([FK_利用者],[開始日時],[終了日時]) Values ('U1','2024-04-10 09:00','2024-04-12 17:00')")
        ' The bookings name room '101.1', and the 部屋名称 check below shows they resolve to this
        ' cached room "101".
        mCashManager.mDicRoom("101") = New cデータ_NewType_登録_部屋情報 With {.コード = "101", .棟名 = "本館", .部屋名称 = "101号室", .ベッド区分1 = "A"}

        Dim s As New cデータ_利用者_スケジュール情報(202404, False)
        ' Noon on 11 April falls inside U1's outing from 10 to 12 April, so it is marked 外泊.
        Dim 外泊中 = s.Find利用者("U1", #4/11/2024 12:00:00 PM#, False, False, True)
        Assert.True(外泊中.Is外泊 AndAlso 外泊中.Is短期 AndAlso 外泊中.Is個室 AndAlso Not 外泊中.Is入所)
        Assert.Equal("本館 0階", 外泊中.フロア情報)
        Assert.Equal("101号室", 外泊中.部屋名称)
        Assert.False(s.Find利用者("U1", #4/15/2024#).Is外泊)
        ' 8 April lies between U4's booking that ends on the 5th and the one that starts on the
        ' 11th, so no stay is found.
        Assert.Null(s.Find利用者("U4", #4/8/2024#))
        ' U2 does not appear because its only booking is marked deleted.
        Assert.Equal(New String() {"U1", "U4"}, s.Get部屋情報と外泊情報リスト_全利用者分(#4/3/2024#).Select(Function(x) x.FK_利用者).ToArray)

        Dim 月 As New cデータ_利用者_スケジュール情報(#4/1/2024#, #4/30/2024#, 0)
        ' The exact count is 5 days (1 to 5 April) plus 10 days (11 to 20 April), giving 15.
        Assert.Equal(15, 月.Get居住日数(cデータ_利用者_スケジュール情報.en居住日数計算方法.正確に居住している日数, "U4", en.居住日数カウント時の部屋のタイプ.入所, ""))
        ' Counting from 1 to 20 April gives 20 days, because the gap between bookings is included.
        Assert.Equal(20, 月.Get居住日数(cデータ_利用者_スケジュール情報.en居住日数計算方法.最初の日から最終日までで途中不在でも関係なし, "U4", en.居住日数カウント時の部屋のタイプ.入所, ""))
        ' U4's bookings are all 特養用, so none of them count as short stay.
        Assert.Equal(0, 月.Get居住日数(cデータ_利用者_スケジュール情報.en居住日数計算方法.正確に居住している日数, "U4", en.居住日数カウント時の部屋のタイプ.ショートステイ, ""))
    End Sub

    <Fact>
    Public Sub RoomBookingScheduleDelete_OverTwoMonths_DropsTheUnitCountsOfTheMonthLeftEmpty()
        ' U1's April sheet keeps days 1 to 10 when 20 April to 31 May is cleared; May has no sheet, so May's unit counts go, April's stay.
        PropRes.SQL_ServerName = "127.0.0.1" : PropRes.SQL_Instance = "SQLEXPRESS"
        PropRes.SQL_DbName = SqlStandIn.NewDatabase("FirstCareV7_", SqlStandIn.DDL() & vbLf & "GO" & vbLf &
            "Insert Into [T_予定管理_提供票_月間] ([FK_利用者],[対象年月],[サービス種類],[サービスコード],[スケジュール日付_リスト]) Values ('U1',202404,'51','3013','1111111111')" & vbLf &
            "Insert Into [T_予定管理_単位数管理] ([FK_利用者],[対象年月],[サービス種類]) Values ('U1',202404,'51'), ('U1',202405,'51')")

        Assert.True(New c施設系_スケジュールの月展開().個別利用者_部屋予約時のスケジュール削除(New cAdo(True), "U1", #4/20/2024#, #5/31/2024#, "51"))
        Assert.Equal({202404}, New SelectAll("T_予定管理_単位数管理", "[FK_利用者] = 'U1'").Select(Function(o) o.GetInt("対象年月")).ToArray)
    End Sub
End Class
