' Fills a day's bed list through the data class's shared Add helpers, then checks the occupant
' flags, the floor list and how the view's filters change the shown bed count. The list holds one
' bed on each of two floors, with U1 and then U2 added to bed 101.1.
Imports Xunit
Imports D = 施設版.Myビュー_施設利用管理_対象日の部屋別.Myビュー_予約管理_日付別_Data

''' <summary>The beds of a day (Myビュー_施設利用管理_対象日の部屋別, as 床部屋状況表示 fills it) and its filters.</summary>
Public Class BedViewTests
    <Fact>
    Public Sub BedsOfADay_OccupantAdmittedToday_OutingMarked_FiltersNarrowTheRows()
        ' Two beds, 101.1 on 1F and 201.1 on 2F.
        Dim l As New List(Of D), 当日 As Date = #4/10/2024#
        D.Add部屋情報(l, Nothing, "101.1", "1F", "101", "1", 当日, 9, "")
        D.Add部屋情報(l, Nothing, "201.1", "2F", "201", "1", 当日, 9, "")
        ' The outing runs from 4/9 to 4/11 and so spans 当日 4/10, which marks U1 外泊中.
        Dim 外泊 As New List(Of cデータ_外出外泊) From {New cデータ_外出外泊 With {.FK_利用者 = "U1", .開始日時 = #4/9/2024#, .終了日時 = #4/11/2024#}}
        ' U1 enters on 当日 and leaves on 4/30, so he is 本日入所 but not 本日退所.
        D.Add利用者情報(l, "101.1", 当日, 外泊, "U1", 当日, "10:00", #4/30/2024#, "", True, "個室", "特養用", True, False, False, False, False, "山田", "ﾔﾏﾀﾞ", en.部屋情報_性別.男性)
        D.Add利用者情報(l, "101.1", 当日, 外泊, "U2", 当日, "", 当日, "", True, "個室", "特養用", True, False, True, False, False, "佐藤", "ｻﾄｳ", en.部屋情報_性別.女性)
        Assert.True(l(0).FK_利用者 = "U1" AndAlso l(0).Is本日入所 AndAlso Not l(0).Is本日退所 AndAlso l(0).Is外泊中)
        Assert.Equal(New String() {"1F", "2F"}, D.Makeフロア情報リスト(l).Select(Function(c) c.内部キー).ToArray())
        Dim v As New Myビュー_施設利用管理_対象日の部屋別 With {.Items = l}
        v.Refresh()
        Assert.Equal(2, v.表示中_ベッド数)
        ' Only the empty bed 201.1 remains; filters take effect only after Refresh.
        v.絞込み_未利用 = True : v.Refresh()
        Assert.Equal(1, v.表示中_ベッド数)
        ' 未利用 is cleared first, so the kana filter is tested on its own.
        v.絞込み_未利用 = False : v.絞込み_氏名ｶﾅ = "ｻ" : v.Refresh()
        Assert.Equal(0, v.表示中_ベッド数)
    End Sub
End Class
