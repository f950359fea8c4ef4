Option Strict Off
Option Explicit On

Imports FCLib

Partial Public Class cCashJigyosyo
    ''' <summary>
    ''' Which of the two category settings (conventional, unit type) a lookup reads.
    ''' </summary>
    Public Enum en部屋タイプ
        ''' <summary>The conventional setting when it is set, else the unit-type one.</summary>
        従来型とユニット型に限定しない
    End Enum
    Public Enum en施設区分_タイプ
        ユニット施設 = 1
    End Enum

    ''' <summary>
    ''' The code's block in the 詳細_ column names.
    ''' </summary>
    Private Shared Function 詳細名(ByVal key As String) As String
        Select Case key
            Case "51" : Return "福祉施設"
            Case "54" : Return "小規模特養"
            Case "52" : Return "保健施設"
            Case "55" : Return "介護医療院"
            Case "21" : Return "短期生活"
            Case "24" : Return "介護予防短期生活"
            Case "22" : Return "短期老健"
            Case "25" : Return "介護予防短期老健"
            Case "2A" : Return "短期医療院"
            Case "2B" : Return "介護予防短期医療院"
            Case "32" : Return "認知共同"
            Case "37" : Return "介護予防認知共同"
            Case "38" : Return "短期痴呆共同"
            Case "39" : Return "介護予防短期痴呆共同"
            Case "33" : Return "特定施設"
            Case "35" : Return "介護予防特定施設"
            Case "36" : Return "地域密着型特定施設"
            Case "27" : Return "短期特定施設"
            Case "28" : Return "短期地域密着型特定施設"
        End Select
        Return ""
    End Function

    Private Function 値(ByVal i項目名 As String) As String
        Dim f As Reflection.FieldInfo = GetType(cCashJigyosyo).GetField(i項目名)
        If f Is Nothing Then Return ""
        Return CStr(f.GetValue(Me))
    End Function

    ''' <summary>
    ''' The own office's 施設区分 or 人員区分 (i項目) for the service type: the conventional setting when
    ''' it is set, else the unit-type one (isユニット型).
    ''' </summary>
    Private Shared Function 区分(ByVal iサービス種類 As Object, ByVal i項目 As String, Optional ByRef isユニット型 As Boolean = False) As String
        Dim key As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString
        Dim jjV2 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(key))
        Dim 名 As String = "詳細_" & 詳細名(key) & i項目
        Dim ユニット型 As String = jjV2.値(名 & "_ユニット型")
        isユニット型 = 0 >= fc.ToInt(jjV2.値(名), False) AndAlso "" <> ユニット型 AndAlso Not ユニット型.StartsWith("0.")
        Return If(isユニット型, ユニット型, jjV2.値(名))
    End Function

    Public Shared Function f_Get施設区分_自社サービス種類別(ByVal iサービス種類 As Object, ByVal i部屋タイプ As en部屋タイプ) As String
        Return 区分(iサービス種類, "_施設区分")
    End Function

    Public Shared Function f_Get人員区分_自社サービス種類別(ByVal iサービス種類 As Object, ByVal i部屋タイプ As en部屋タイプ) As String
        Return 区分(iサービス種類, "_人員区分")
    End Function

    ''' <summary>
    ''' サービス種類 0 stands for the edition's own facility service.
    ''' </summary>
    Public Shared Function f_Get施設区分_タイプ(ByVal iサービス種類 As Object) As en施設区分_タイプ
        Dim key As String = CStr(iサービス種類)
        If "0" = key Then key = If(fc.Is老健版, "52", If(fc.Is介護医療院版, "55", If(fc.Is特養版, CStr(fc.特養版_サービス種類), "")))
        Dim isユニット型 As Boolean
        区分(key, "_施設区分", isユニット型)
        Return If(isユニット型, en施設区分_タイプ.ユニット施設, 0)
    End Function

    ''' <summary>
    ''' The own 介護老人保健施設 is of category (Ⅱ) or (Ⅲ), conventional or unit type (5 to 8).
    ''' </summary>
    Public Shared Function is老健_施設区分_療養型ⅡⅢ() As Boolean
        Dim n As Integer = fc.ToInt(f_Get施設区分_自社サービス種類別(52, en部屋タイプ.従来型とユニット型に限定しない), False)
        Return 5 <= n AndAlso n <= 8
    End Function

    ''' <summary>
    ''' An entry of the 実績事象 for the month comes before the office setting.
    ''' </summary>
    Public Shared Function f_Get実績事象優先_サービス提供体制加算(ByVal iサービス種類 As Object,
                                               ByVal i対象年月 As Integer,
                                               Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim 相当情報 As String = ""
        Dim str As String = mCashManager.GetJissekiJisyo_Inf_サービス提供体制強化(iサービス種類, False, fc.d日付関係.西暦YM_Int2Date月初(i対象年月), 相当情報)
        If "" = 相当情報 Then
            str = f_Getサービス提供体制加算(iサービス種類, jjV2)
        End If
        Return str
    End Function

    Public Function GetTantoService(ByVal iサービス種類 As Object) As Boolean
        Dim ret As Boolean
        dcTantoService.TryGetValue(CStr(iサービス種類), ret)
        Return ret
    End Function

    ''' <summary>
    ''' The office's name for the service; "" when it has none.
    ''' </summary>
    Public Function GetKobetuMeisyo(ByVal iサービス種類 As Object) As String
        Dim ret As String = ""
        dcKobetuMeisyo.TryGetValue(CStr(iサービス種類), ret)
        Return ret
    End Function

    Public Function GetKobetuWaribiki(ByVal iサービス種類 As Object) As Double
        Dim ret As Double
        dcKobetuWaribiki.TryGetValue(CStr(iサービス種類), ret)
        Return ret
    End Function

    ''' <summary>
    ''' Of the special-area settings the facility edition keeps only the care-plan one.
    ''' </summary>
    Public Function GetKobetuTokutiKasan(ByVal iサービス種類 As Object) As Boolean
        Select Case CStr(iサービス種類)
            Case "43", "46"
                Return 2 <= fc.ToInt(詳細_ｻｰﾋﾞｽ計画_特別地域, False)
        End Select
        Return False
    End Function

    Public Function GetMeisyoByService() As String
        Return 名称
    End Function
End Class
