' Checks that 辞書.GetJusyo turns a hyphenated postal code into a tab-joined prefecture, city and
' town, and turns that string back into the code; unknown codes, a code without its hyphen and an
' unknown town each give an empty string.
Imports Xunit

Public Class PostalDictionaryTests
    ''' <summary>The dictionary as 015 creates it at its start.</summary>
    Private ReadOnly 辞書 As New elriTra.fc郵便番号辞書

    <Theory>
    <InlineData("453-0011", "愛知県", "名古屋市中村区", "千原町")>
    <InlineData("454-0997", "愛知県", "名古屋市中川区", "万場")>
    <InlineData("872-0001", "大分県", "宇佐市", "長洲")>
    <InlineData("873-0646", "大分県", "国東市", "国東町大恩寺")>
    <InlineData("982-0001", "宮城県", "仙台市太白区", "八本松")>
    Public Sub GetJusyo_CodeToAddressAndBack(code As String, 県 As String, 市 As String, 町 As String)
        ' The address form GetJusyo takes and returns, e.g. 愛知県, 名古屋市中村区 and 千原町 joined by tabs.
        Dim 住所 = 県 & vbTab & 市 & vbTab & 町
        Assert.Equal(住所, 辞書.GetJusyo(code))
        Assert.Equal(code, 辞書.GetJusyo(住所))
    End Sub

    <Theory>
    <InlineData("849-0001")>
    <InlineData("453-0001")>
    <InlineData("4530002")>
    <InlineData("愛知県" & vbTab & "名古屋市中村区" & vbTab & "無い町")>
    Public Sub GetJusyo_UnknownOrWithoutHyphenGivesEmpty(input As String)
        Assert.Equal("", 辞書.GetJusyo(input))
    End Sub
End Class
