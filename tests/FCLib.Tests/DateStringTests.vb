' Checks fc's pure date and string helpers, with no database. The era conversions are tested on
' the days the eras change, along with month arithmetic, ages and period overlap. The string
' helpers count a full-width character as two half-width places, and the number helpers parse text
' that carries extra characters.
Imports Xunit

''' <summary>The Japanese-era dates and the string and number helpers of fc.</summary>
Public Class DateStringTests
    ''' <summary>
    ''' 1989/01/07 is still 昭和64年 and 1989/01/08 is 平成元年. A first year is written 元年 in full form
    ''' and 01 in dot form.
    ''' </summary>
    <Theory>
    <InlineData("1989/01/07", "昭和64年01月07日", "S64.01.07")>
    <InlineData("1989/01/08", "平成元年01月08日", "H01.01.08")>
    <InlineData("2019/04/30", "平成31年04月30日", "H31.04.30")>
    <InlineData("2019/05/01", "令和元年05月01日", "R01.05.01")>
    <InlineData("1926/12/25", "昭和元年12月25日", "S01.12.25")>
    Public Sub 和暦_ChangesEraOnItsFirstDay(d As String, 和暦 As String, 略 As String)
        Dim dt = Date.ParseExact(d, "yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture)
        Assert.Equal(和暦, fc.d日付関係.和暦YMD(dt))
        Assert.Equal(略, fc.d日付関係.和暦簡略Dot表示YMD(dt))
        Assert.Equal(和暦.Replace("元年", "01年"), fc.d日付関係.和暦YMD_YearAsNumber(dt))
        ' Parsing the era text with DateJp.CDate must give back the same date.
        Assert.Equal(dt, DateJp.CDate(fc.d日付関係.和暦YMD(dt)))
    End Sub

    <Fact>
    Public Sub 和暦_EmptyDateIsBlankOrTheGivenText()
        Assert.Equal("", fc.d日付関係.和暦YMD(New Date))
        ' For an empty date the supplied placeholder is returned as it stands.
        Assert.Equal("　　年  月  日", fc.d日付関係.__和暦YMD_印刷用_年号の後に空白無し(New Date, "", "　　年  月  日"))
        Assert.Equal("作成年月日 令和 06年04月01日", fc.d日付関係.__和暦YMD_MyDate内部用(#4/1/2024#, "作成年月日"))
    End Sub

    <Fact>
    Public Sub Months_DaysAndAges()
        Assert.Equal(#2/29/2024#, fc.d日付関係.月末(202402))
        Assert.Equal(#2/1/2024#, fc.d日付関係.月初(#2/15/2024 9:00#))
        Assert.Equal(202501, fc.d日付関係.西暦YM_Int翌月または前月(202412, 1))
        Assert.Equal(#2/29/2024 23:59:59#, fc.d日付関係.月末_最終時間(#2/3/2024#))
        ' Age counts whole years. Born 4/2/2000, the person is still 9 on 4/1/2010 and turns 10 on
        ' 4/2/2010.
        Assert.Equal(9, fc.d日付関係.年齢(#4/2/2000#, #4/1/2010#))
        Assert.Equal(10, fc.d日付関係.年齢(#4/2/2000#, #4/2/2010#))
        Assert.Equal("(月)", fc.d日付関係.曜日_カッコつき1文字(#4/1/2024#))
    End Sub

    <Fact>
    Public Sub Periods_OverlapAndContainment()
        ' The last argument decides whether sharing only the end day 4/10 counts as an overlap.
        Assert.True(fc.d日付関係.Isお互いの期間が重なっている(#4/1/2024#, #4/10/2024#, #4/10/2024#, #4/20/2024#, True))
        Assert.False(fc.d日付関係.Isお互いの期間が重なっている(#4/1/2024#, #4/10/2024#, #4/10/2024#, #4/20/2024#, False))
        ' Containment includes the boundaries, so a period of one day on the end date is inside.
        Assert.True(fc.d日付関係.Is期間の中に完全に含まれる(#4/1/2024#, #4/10/2024#, #4/10/2024#, #4/10/2024#))
        Assert.False(fc.d日付関係.Is期間の中に完全に含まれる(#4/2/2024#, #4/10/2024#, #4/1/2024#, #4/1/2024#))
    End Sub

    <Fact>
    Public Sub Strings_CountFullWidthAsTwoPlaces()
        ' Two kanji at 2 places each plus two ASCII letters at 1 place each gives 6.
        Assert.Equal(6, fc.s文字関係.ByteLengthFromString("山田ab"))
        ' A cut at 3 places would split 田, which is dropped by default and kept when False is
        ' passed.
        Assert.Equal("山", fc.s文字関係.Mid_半角文字数指定("山田", 3))
        Assert.Equal("山田", fc.s文字関係.Mid_半角文字数指定("山田", 3, False))
        ' Text is padded to 7 places on the left by default, and on the right when True is passed.
        Assert.Equal("  1,100", fc.s文字関係.To文字列_半角文字数桁固定("1,100", 7))
        Assert.Equal("山田  ", fc.s文字関係.To文字列_半角文字数桁固定("山田", 6, True))
        Assert.Equal({"", "山田", "ab", "c"}, fc.s文字関係.MakeSentence("山田ab" & vbCrLf & "c", 4))
        Dim s = "a""b,c'd" & vbCrLf
        Assert.Equal(s, fc.s文字関係.DecodeChar(fc.s文字関係.EncodeChar(s, True), True))
    End Sub

    <Fact>
    Public Sub Numbers_AndKanaRows()
        ' Only the leading number is read. With True, thousands commas are accepted: "1,100" gives
        ' 1100.
        Assert.Equal(3, fc.ToInt("3.都度"))
        Assert.Equal(1100, fc.ToInt("1,100", True))
        Assert.Equal("E5B1", fc.To16進数文字列FromByteArray(fc.ToByteArrayFrom16進数文字列("E5B1")))
        Assert.Equal(2, fc.get__よみインデックス("ｶﾞｸ"))
        Assert.Equal(10, fc.get__よみインデックス("わたなべ"))
    End Sub
End Class
