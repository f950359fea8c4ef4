' Checks that DecodeChar turns escape codes back into characters and leaves hex text made from
' UTF-8 bytes as decodable hex, and that 和暦YMDHMS switches era on the first second of the new
' era's day.
Imports Xunit

Public Class HelperTests
    <Fact>
    Public Sub StoredHexName_DecodesToTheName()
        Dim hex = String.Concat(Text.Encoding.UTF8.GetBytes("山田""太郎").Select(Function(b) b.ToString("X2")))
        Assert.Equal("山田""太郎", Text.Encoding.UTF8.GetString(fc.ToByteArrayFrom16進数文字列(fc.s文字関係.DecodeChar(hex, True))))
        ' Each &x_ code decodes to one character: q to ", c to a comma, Q to ', r to CR and l to
        ' LF.
        Assert.Equal("a""b,c'd" & vbCr & vbLf, fc.s文字関係.DecodeChar("a&q_b&c_c&Q_d&r_&l_", True))
        ' Without True the escape codes are left as written.
        Assert.Equal("&r_", fc.s文字関係.DecodeChar("&r_"))
    End Sub

    <Theory>
    <InlineData("2019/04/30 23:59:59", "平成31年04月30日 23時59分59秒")>
    <InlineData("2019/05/01 00:00:00", "令和元年05月01日 00時00分00秒")>
    <InlineData("1989/01/07 08:05:00", "昭和64年01月07日 08時05分00秒")>
    Public Sub 和暦YMDHMS_ChangesEraOnItsFirstDay(d As String, expected As String)
        Assert.Equal(expected, fc.d日付関係.和暦YMDHMS(Date.ParseExact(d, "yyyy/MM/dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)))
    End Sub
End Class
