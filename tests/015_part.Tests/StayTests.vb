' Checks how the shared routine marks a month's reservations. A resident's booking that ends on
' the day their next booking starts is marked as a room change, and each booking records the
' other's room. The later booking also gets the earlier one's initial-addition start date. Another
' resident's booking stays a plain admission and discharge.
Imports Xunit

''' <summary>How reservations of a month begin and end (c施設利用管理_New加算見直し_入所期間管理).</summary>
Public Class StayTests
    <Fact>
    Public Sub ReservationEndingWhereTheNextBegins_IsARoomChange_OthersAdmissionAndDischarge()
        Dim a As New cデータ_予約情報 With {.FK_利用者 = "U1", .FK_部屋コード = "101", .開始日 = #4/1/2024#, .終了日 = #4/10/2024#, .初期加算_開始日 = #4/1/2024#}
        Dim b As New cデータ_予約情報 With {.FK_利用者 = "U1", .FK_部屋コード = "205", .開始日 = #4/10/2024#, .終了日 = #4/30/2024#}
        Dim other As New cデータ_予約情報 With {.FK_利用者 = "U2", .FK_部屋コード = "300", .開始日 = #4/10/2024#, .終了日 = #4/20/2024#}
        c施設利用管理_New加算見直し_入所期間管理.s_Set入退所または転室情報(202404, New List(Of cデータ_予約情報) From {a, b, other})
        Assert.True(a._pIs開始日は入所日 AndAlso a._pIs終了日は転室日 AndAlso Not a._pIs終了日は退所日)
        Assert.Equal("205", a._p転室先_部屋ベッド情報)
        Assert.True(b._pIs開始日は転室日 AndAlso b._pIs終了日は退所日 AndAlso Not b._pIs開始日は入所日)
        Assert.Equal("101", b._p転室元_部屋ベッド情報)
        Assert.Equal(#4/1/2024#, b._p転室元_初期加算開始日)
        Assert.True(other._pIs開始日は入所日 AndAlso other._pIs終了日は退所日)
    End Sub
End Class
