' Shared billing helpers for a care-service scheduling program. The Is… predicates decide whether
' a service type and service code pair is one particular add-on or cost item by comparing them
' with constants held in the cV4_月間スケジュール classes. The get… members pick the add-on code that
' belongs to a service type. The remaining classes hold fixed lists, limits and paired integer and
' label values for selection settings. None of the methods keeps state, so they can be called in
' any order.
Option Strict Off

Option Explicit On

Public Class 請求Utility
    ''' <summary>
    ''' Nine display labels, each led by a kana marker from イ to リ, in that order.
    ''' </summary>
    Public Shared 短期21_医療連携強化加算_利用者の状態の値() As String = New String() _
                                                {"イ.喀痰吸引を実施している状態",
                                                "ロ.呼吸障害等により人工呼吸器を使用している状態",
                                                "ハ.中心静脈注射を実施している状態",
                                                "ニ.人工腎臓を実施している状態",
                                                "ホ.重篤な心機能障害、呼吸障害等により常時モニター測定を実施している状態",
                                                "ヘ.人口膀胱又は人口肛門の処理を実施している状態",
                                                "ト.経鼻胃管や胃瘻等の経腸栄養が行われている状態",
                                                "チ.褥瘡に対する治療を実施している状態",
                                                "リ.気管切開が行われている状態"}

    ''' <summary>
    ''' Service type codes kept as strings and not sorted numerically, so membership has to be
    ''' checked by a linear search, not a binary search.
    ''' </summary>
    Public Shared gLST支援事業者対象外サービス() As String = New String() _
                                                    {"32",
                                                    "37",
                                                    "33",
                                                    "35",
                                                    "36",
                                                    "51",
                                                    "54",
                                                    "52",
                                                    "55"}

    Public Const 短期生活_定員区分_29人以下 As String = "1"      '短期生活で使用

    Public Const 短期生活_定員区分_30人以上50人以下 As String = "2" '短期生活で使用

    Public Const 療養食加算_最大回数 As Integer = 3

    ' 特定施設
    Public Shared Function Is退院退所時連携加算(iサービス種類 As Integer, iサービスコード As String) As Boolean
        ' The external-provider type 36 is matched against the code held on the type 33 class, so
        ' both types share one code value.
        If (iサービス種類 = cV4_月間スケジュール33_特定施設.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール33_特定施設.ho) OrElse
            (iサービス種類 = cV4_月間スケジュール36_特定施設外部.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール33_特定施設.ho) Then
            Return True
        End If

        Return False
    End Function

    ' 認知症専用GH
    Public Shared Function Is入院時費用(iサービス種類 As Integer, iサービスコード As String) As Boolean
        ' Type 37 reuses the code constant from the type 32 class, the same pairing as 36 with 33
        ' above.
        If (iサービス種類 = cV4_月間スケジュール32_認知GH.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール32_認知GH.Code入院時費用) OrElse
            (iサービス種類 = cV4_月間スケジュール37_認知GH外部.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール32_認知GH.Code入院時費用) Then
            Return True
        End If

        Return False
    End Function

    Public Shared Function Is外泊時在宅サービス利用費用(iサービス種類 As Integer, iサービスコード As String) As Boolean
        If (iサービス種類 = cV4_月間スケジュール51_福祉施設.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール51_福祉施設.Code外泊時在宅サービス利用費用) OrElse
            (iサービス種類 = cV4_月間スケジュール52_保健施設.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール52_保健施設.Code外泊時在宅サービス利用費用) OrElse
             (iサービス種類 = cV4_月間スケジュール54_小規模特養.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール54_小規模特養.Code外泊時在宅サービス利用費用) Then
            Return True
        End If

        Return False
    End Function

    Public Shared Function Is配置医師緊急時対応算(iサービス種類 As Integer, iサービスコード As String) As Boolean
        ' Types 51 and 54 each accept two codes, so four pairs return True.
        If (iサービス種類 = cV4_月間スケジュール51_福祉施設.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール51_福祉施設.Code配置医師緊急時対応加算１) OrElse
            (iサービス種類 = cV4_月間スケジュール51_福祉施設.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール51_福祉施設.Code配置医師緊急時対応加算２) OrElse
             (iサービス種類 = cV4_月間スケジュール54_小規模特養.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール54_小規模特養.Code配置医師緊急時対応加算１) OrElse
              (iサービス種類 = cV4_月間スケジュール54_小規模特養.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール54_小規模特養.Code配置医師緊急時対応加算２) Then
            Return True
        End If

        Return False
    End Function

    Public Shared Function Is試行的退所サービス費(iサービス種類 As String, iサービスコード As String) As Boolean
        ' Compares against the literal "55", while most other predicates compare against a
        ' SERVICE_TYPE constant.
        If iサービス種類 = "55" AndAlso iサービスコード = cV4_月間スケジュール55_介護医療院.Code試行的退所サービス費 Then
            Return True
        End If

        Return False
    End Function

    Public Shared Function Is他科受診時費用(iサービス種類 As String, iサービスコード As String) As Boolean
        If iサービス種類 = "55" AndAlso iサービスコード = cV4_月間スケジュール55_介護医療院.Code他科受診時費用 Then
            Return True
        End If

        Return False
    End Function

    Public Shared Function Is療養食加算(iサービス種類 As Object, iサービスコード As String) As Boolean
        ' The type arrives as Object and is turned into text with ToString, so passing Nothing
        ' throws before any comparison. Some types, such as the 21 and 22 short-stay types, are
        ' checked under two service-type values that share one code. Type 2B is matched against
        ' the code held on the 2A class.
        If (iサービス種類.ToString() = cV4_月間スケジュール51_福祉施設.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール51_福祉施設.Code療養食加算) OrElse
            (iサービス種類.ToString() = cV4_月間スケジュール54_小規模特養.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール54_小規模特養.Code療養食加算) OrElse
            (iサービス種類.ToString() = cV4_月間スケジュール21_短期生活.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール21_短期生活.Code療養食加算) OrElse
            (iサービス種類.ToString() = cV4_月間スケジュール21_短期生活.SERVICE_TYPE_老人保健() AndAlso iサービスコード = cV4_月間スケジュール21_短期生活.Code療養食加算) OrElse
            (iサービス種類.ToString() = cV4_月間スケジュール52_保健施設.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール52_保健施設.Code療養食加算) OrElse
            (iサービス種類.ToString() = cV4_月間スケジュール22_短期老健.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール22_短期老健.Code療養食加算) OrElse
            (iサービス種類.ToString() = cV4_月間スケジュール22_短期老健.SERVICE_TYPE_通常老人保健() AndAlso iサービスコード = cV4_月間スケジュール22_短期老健.Code療養食加算) OrElse
             (iサービス種類.ToString() = cV4_月間スケジュール55_介護医療院.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール55_介護医療院.Code療養食加算) OrElse
             (iサービス種類.ToString() = cV4_月間スケジュール2A_短期医療院.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール2A_短期医療院.Code療養食加算) OrElse
             (iサービス種類.ToString() = cV4_月間スケジュール2B_短期医療院.SERVICE_TYPE AndAlso iサービスコード = cV4_月間スケジュール2A_短期医療院.Code療養食加算) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Types 35 and 36 both give the type 33 code, and 37 gives the type 32 code. For example, 36
    ''' returns cV4_月間スケジュール33_特定施設.Code口腔衛生管理体制加算. Any other type returns String.Empty, so callers
    ''' must treat an empty result as "not applicable".
    ''' </summary>
    Public Shared Function get口腔衛生管理体制加算コードFromサービス種類(iサービス種類 As Integer) As String
        Select Case iサービス種類
            Case cV4_月間スケジュール32_認知GH.SERVICE_TYPE
                Return cV4_月間スケジュール32_認知GH.Code口腔衛生管理体制加算
            Case cV4_月間スケジュール37_認知GH外部.SERVICE_TYPE
                Return cV4_月間スケジュール32_認知GH.Code口腔衛生管理体制加算
            Case cV4_月間スケジュール33_特定施設.SERVICE_TYPE
                Return cV4_月間スケジュール33_特定施設.Code口腔衛生管理体制加算
            Case cV4_月間スケジュール35_特定施設短期.SERVICE_TYPE
                Return cV4_月間スケジュール33_特定施設.Code口腔衛生管理体制加算
            Case cV4_月間スケジュール36_特定施設外部.SERVICE_TYPE
                Return cV4_月間スケジュール33_特定施設.Code口腔衛生管理体制加算
            Case Else
                Return String.Empty
        End Select

    End Function

    ''' <summary>
    ''' Results come back through the two ByRef arguments. There is no Case Else, so for an
    ''' unmatched type both arguments keep whatever the caller passed in. The group-home types 32,
    ''' 37, 38 and 39 set only iCode1 and leave iCode2 untouched.
    ''' </summary>
    Public Shared Sub get生活機能向上連携加算コードFromサービス種類(iサービス種類 As Integer, ByRef iCode1 As String, ByRef iCode2 As String)
        Select Case iサービス種類
            Case cV4_月間スケジュール51_福祉施設.SERVICE_TYPE
                iCode1 = cV4_月間スケジュール51_福祉施設.Code生活機能向上連携加算１
                iCode2 = cV4_月間スケジュール51_福祉施設.Code生活機能向上連携加算２
            Case cV4_月間スケジュール54_小規模特養.SERVICE_TYPE
                iCode1 = cV4_月間スケジュール54_小規模特養.Code生活機能向上連携加算１
                iCode2 = cV4_月間スケジュール54_小規模特養.Code生活機能向上連携加算２
            ' Types 21 and 24 are written as literal numbers and both map to the type 21 codes.
            Case 21
                iCode1 = cV4_月間スケジュール21_短期生活.Code生活機能向上連携加算１
                iCode2 = cV4_月間スケジュール21_短期生活.Code生活機能向上連携加算２
            Case 24
                iCode1 = cV4_月間スケジュール21_短期生活.Code生活機能向上連携加算１
                iCode2 = cV4_月間スケジュール21_短期生活.Code生活機能向上連携加算２

            Case cV4_月間スケジュール33_特定施設.SERVICE_TYPE
                iCode1 = cV4_月間スケジュール33_特定施設.Code生活機能向上連携加算１
                iCode2 = cV4_月間スケジュール33_特定施設.Code生活機能向上連携加算２
            Case cV4_月間スケジュール35_特定施設短期.SERVICE_TYPE
                iCode1 = cV4_月間スケジュール33_特定施設.Code生活機能向上連携加算１
                iCode2 = cV4_月間スケジュール33_特定施設.Code生活機能向上連携加算２
            Case cV4_月間スケジュール36_特定施設外部.SERVICE_TYPE
                iCode1 = cV4_月間スケジュール33_特定施設.Code生活機能向上連携加算１
                iCode2 = cV4_月間スケジュール33_特定施設.Code生活機能向上連携加算２

            Case cV4_月間スケジュール32_認知GH.SERVICE_TYPE
                iCode1 = cV4_月間スケジュール32_認知GH.Code生活機能向上連携加算
            Case cV4_月間スケジュール38_短期認知GH.SERVICE_TYPE
                iCode1 = cV4_月間スケジュール38_短期認知GH.Code生活機能向上連携加算
            Case cV4_月間スケジュール37_認知GH外部.SERVICE_TYPE
                iCode1 = cV4_月間スケジュール32_認知GH.Code生活機能向上連携加算
            Case cV4_月間スケジュール39_短期認外.SERVICE_TYPE
                iCode1 = cV4_月間スケジュール38_短期認知GH.Code生活機能向上連携加算
        End Select
    End Sub

    Public Shared Function get低栄養リスク改善加算コードFromサービス種類(iサービス種類 As Object) As String
        ' The switch works on the text form, so the Integer 51 and the String "51" both select the
        ' type 51 code. Nothing throws on ToString.
        Select Case iサービス種類.ToString()
            Case "51"
                Return cV4_月間スケジュール51_福祉施設.Code低栄養リスク改善加算

            Case "54"
                Return cV4_月間スケジュール54_小規模特養.Code低栄養リスク改善加算

            Case "52"
                Return cV4_月間スケジュール52_保健施設.Code低栄養リスク改善加算

            Case "55"
                Return cV4_月間スケジュール55_介護医療院.Code低栄養リスク改善加算

            Case Else
                Return String.Empty
        End Select
    End Function

    Public Shared Function get排せつ支援加算コードFromサービス種類(iサービス種類 As Object) As String
        ' Follows the same text-form switch as the low-nutrition lookup above, with the same four
        ' types and an empty result for any other type.
        Select Case iサービス種類.ToString()
            Case "51"
                Return cV4_月間スケジュール51_福祉施設.Code排せつ支援加算

            Case "54"
                Return cV4_月間スケジュール54_小規模特養.Code排せつ支援加算

            Case "52"
                Return cV4_月間スケジュール52_保健施設.Code排せつ支援加算

            Case "55"
                Return cV4_月間スケジュール55_介護医療院.Code排せつ支援加算

            Case Else
                Return String.Empty
        End Select
    End Function

    Public Enum 看取り介護加算_区分
        Ⅰ
        Ⅱ
    End Enum
    Public Enum 入所前後訪問指導加算_区分
        Ⅰ
        Ⅱ
    End Enum

    ''' <summary>
    ''' Members have explicit values, so the stored numbers stay 0, 1 and 2 even if the members are
    ''' reordered.
    ''' </summary>
    Public Enum 療養食加算_食事箋記録連動設定
        食事箋と記録あり = 0
        食事箋のみ = 1
        部屋予約で算定 = 2
    End Enum

    ''' <summary>
    ''' Limits for each care level, rising from 要支援1 through 要介護5.
    ''' </summary>
    Public Const 支給限度額_要支援1 As Integer = 5003
    Public Const 支給限度額_要支援2 As Integer = 10473
    Public Const 支給限度額_要介護1 As Integer = 16692
    Public Const 支給限度額_要介護2 As Integer = 19616
    Public Const 支給限度額_要介護3 As Integer = 26931
    Public Const 支給限度額_要介護4 As Integer = 30806
    Public Const 支給限度額_要介護5 As Integer = 36065
End Class


Public MustInherit Class 処遇改善加算_算定値
    ''' <summary>
    ''' Each label begins with the same number as its Integer twin below, so either form can be
    ''' derived from the other. For example, "6.加算Ⅰ" pairs with int加算Ⅰ = 6. The numbers do not
    ''' follow the roman-numeral order.
    ''' </summary>
    Public Const なし As String = "1.なし"
    Public Const 加算Ⅰ As String = "6.加算Ⅰ"
    Public Const 加算Ⅱ As String = "5.加算Ⅱ"
    Public Const 加算Ⅲ As String = "2.加算Ⅲ"
    Public Const 加算Ⅳ As String = "3.加算Ⅳ"
    Public Const 加算Ⅴ As String = "4.加算Ⅴ"

    Public Const intなし As Integer = 1
    Public Const int加算Ⅰ As Integer = 6
    Public Const int加算Ⅱ As Integer = 5
    Public Const int加算Ⅲ As Integer = 2
    Public Const int加算Ⅳ As Integer = 3
    Public Const int加算Ⅴ As Integer = 4
End Class


''' <summary>
''' A second label and number mapping with four levels and no なし entry. Here 加算Ⅰ is 5 where the
''' class above uses 6, so the two classes must not be mixed.
''' </summary>
Public MustInherit Class 処遇改善加算_算定値_H2903まで
    Public Const 加算Ⅰ As String = "5.加算Ⅰ"
    Public Const 加算Ⅱ As String = "2.加算Ⅱ"
    Public Const 加算Ⅲ As String = "3.加算Ⅲ"
    Public Const 加算Ⅳ As String = "4.加算Ⅳ"

    Public Const int加算Ⅰ As Integer = 5
    Public Const int加算Ⅱ As Integer = 2
    Public Const int加算Ⅲ As Integer = 3
    Public Const int加算Ⅳ As Integer = 4
End Class


Public MustInherit Class GH_事業所体制値
    ''' <summary>
    ''' Integer values 1 to 3 match the leading digits of the three _値 labels.
    ''' </summary>
    Public Const 夜間支援体制加算_なし As Integer = 1
    Public Const 夜間支援体制加算_加算Ⅰ As Integer = 2
    Public Const 夜間支援体制加算_加算Ⅱ As Integer = 3
    Public Const 夜間支援体制加算_なし_値 As String = "1.なし"
    Public Const 夜間支援体制加算_加算Ⅰ_値 As String = "2.加算Ⅰ"
    Public Const 夜間支援体制加算_加算Ⅱ_値 As String = "3.加算Ⅱ"
End Class
Public MustInherit Class 事業所体制値_特定施設
    ''' <summary>
    ''' Follows the same paired pattern as GH_事業所体制値, with 1 for なし and 2 and 3 for the two add-on
    ''' levels.
    ''' </summary>
    Public Const 認知症専門ケア加算_なし As Integer = 1
    Public Const 認知症専門ケア加算_加算Ⅰ As Integer = 2
    Public Const 認知症専門ケア加算_加算Ⅱ As Integer = 3
    Public Const 認知症専門ケア加算_なし_値 As String = "1.なし"
    Public Const 認知症専門ケア加算_加算Ⅰ_値 As String = "2.加算Ⅰ"
    Public Const 認知症専門ケア加算_加算Ⅱ_値 As String = "3.加算Ⅱ"
End Class
Public Class 夜間勤務条件
    ''' <summary>
    ''' Labels start with 1 and 6, and 減算型 is the only one that Is減算型 treats as true.
    ''' </summary>
    Public MustInherit Class 条件
        Public Const 基準型 As String = "1.基準型"
        Public Const 減算型 As String = "6.減算型"
    End Class

    Public Shared Function Is減算型(arg体制 As String) As Boolean
        ' The argument is checked against the two allowed labels only when FCLib.fc.Is介護医療院版 is
        ' False. In the other build, any string goes straight through.
        If FCLib.fc.Is介護医療院版 = False Then
            FCLib.fc._Assert((arg体制 = 条件.基準型) OrElse (arg体制 = 条件.減算型), "不正な引数:" & arg体制)
        End If
        ' Exact string match, so anything other than "6.減算型" returns False. That includes Nothing,
        ' a differently spaced label and "1.基準型".
        Return (arg体制 = 条件.減算型)
    End Function
End Class
