' Converts two gender flags into a one-character code, and a list of CsuSearchResultModel into a
' DataTable with fixed Japanese column names, one row per item. Convert is a subclass that adds
' nothing.
Imports FcElneroProvider.RenkeiModels

Public Class RenkeiCodeConvert

    ''' <summary>
    ''' 性別コード変換
    ''' </summary>
    ''' <param name="Is男"></param>
    ''' <param name="Is女"></param>
    ''' <returns></returns>
    Public Function GetSeibetsuCode(Is男 As Boolean, Is女 As Boolean) As String
        ' Male is checked first, so both flags True give "1", and neither gives an empty string.
        If Is男 Then
            Return "1"
        ElseIf Is女 Then
            Return "2"
        Else
            Return ""
        End If
    End Function

    Public Function GetConvertDatatable(list As List(Of CsuSearchResultModel)) As DataTable
        Dim result = New DataTable

        ' Columns are added by name only, so each is a String column and every assigned value is
        ' stored as text.
        result.Columns.Add("TMID")
        result.Columns.Add("姓")
        result.Columns.Add("姓_ﾌﾘｶﾞﾅ")
        result.Columns.Add("名")
        result.Columns.Add("名_ﾌﾘｶﾞﾅ")
        result.Columns.Add("氏名")
        result.Columns.Add("フリガナ")
        result.Columns.Add("生年月日")
        result.Columns.Add("性別")
        result.Columns.Add("郵便番号")
        result.Columns.Add("都道府県")
        result.Columns.Add("市区町村")
        result.Columns.Add("住所その他1")
        result.Columns.Add("住所その他2")
        result.Columns.Add("電話番号")
        result.Columns.Add("携帯番号")
        result.Columns.Add("FAX番号")
        result.Columns.Add("Email")

        For Each item In list
            Dim row = result.NewRow
            ' Each item's shimei and renrakusaki must not be Nothing, since their members are read
            ' directly.
            row("TMID") = item.tm_riyosha_id
            row("姓") = item.shimei.sei
            row("姓_ﾌﾘｶﾞﾅ") = item.shimei.sei_kana
            row("名") = item.shimei.mei
            row("名_ﾌﾘｶﾞﾅ") = item.shimei.mei_kana
            ' The full name joins the parts with one half-width space. VB treats a Nothing string
            ' as empty in +, so a missing mei gives "sei " with a trailing space.
            row("氏名") = item.shimei.sei + " " + item.shimei.mei
            row("フリガナ") = item.shimei.sei_kana + " " + item.shimei.mei_kana
            row("生年月日") = item.seinen_gappi
            row("性別") = item.seibetsu
            row("郵便番号") = item.renrakusaki.zip
            ' jusho_1 fills the prefecture column and jusho_2 the city column.
            row("都道府県") = item.renrakusaki.jusho_1
            row("市区町村") = item.renrakusaki.jusho_2
            row("住所その他1") = item.renrakusaki.jusho_sonota_1
            row("住所その他2") = item.renrakusaki.jusho_sonota_2
            row("電話番号") = item.renrakusaki.tel
            row("携帯番号") = item.renrakusaki.mobile
            row("FAX番号") = item.renrakusaki.fax
            row("Email") = item.renrakusaki.email

            result.Rows.Add(row)
        Next


        Return result
    End Function

End Class

''' <summary>
''' The name 015 uses for RenkeiCodeConvert.
''' </summary>
Public Class Convert
    Inherits RenkeiCodeConvert
End Class
