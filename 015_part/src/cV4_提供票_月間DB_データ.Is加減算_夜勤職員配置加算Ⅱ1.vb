' Reports, for one monthly record, whether given add-on or reduction codes are set in the plan or
' the actual record, and keeps the record's option code list and its plan and actual reason texts.
' Most Is/Get methods pick a service code from a schedule class by the record's service type
' (intサービス種類 or strサービス種類). They pass it, with the plan-or-actual flag and the day, to
' is加減算_オプション行Sub. Tiered checks test codes in a fixed order and return the first hit as a
' numbered label string. The option code list is one vbCr-separated string: its getter may extend
' it, and _Addオプション_サービスコード appends to it.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports FCLib

Partial Public Class cV4_提供票_月間DB_データ

    ''' <summary>
    ''' Stored plan-side reason text read and written through __対象_入所_短期系_適用理由; while it is empty
    ''' the getter falls back to a per-service-type monthly reason.
    ''' </summary>
    Public 対象_入所_短期系_摘要理由_予定 As String
    ''' <summary>
    ''' Actual-side counterpart of the field above; the property uses it for every flag value other
    ''' than 予定.
    ''' </summary>
    Public 対象_入所_短期系_摘要理由_実績 As String
    ''' <summary>
    ''' Plan and actual backing values for __対象_短期系_重度療養管理加算の摘要; unlike the entry reason they have
    ''' no fallback.
    ''' </summary>
    Dim m対象_短期系_重度療養管理加算の摘要_予定 As String
    Dim m対象_短期系_重度療養管理加算の摘要_実績 As String
    ''' <summary>
    ''' Plan and actual backing values for __対象_短期21_医療連携強化加算の摘要, also returned as stored.
    ''' </summary>
    Dim m対象_短期21_医療連携強化加算の摘要_予定 As String
    Dim m対象_短期21_医療連携強化加算の摘要_実績 As String
    ''' <summary>
    ''' Service codes joined by vbCr, for example "A" &amp; vbCr &amp; "B"; an empty string means no
    ''' codes and makes the list getter return an empty array.
    ''' </summary>
    Public オプション_サービスコード_リスト As String

    ''' <summary>
    ''' This check and the one-line checks like it below pass the flag and the day through
    ''' unchanged, together with one fixed code, to is加減算_オプション行Sub, and return its Boolean.
    ''' </summary>
    Public Function Is加減算_夜勤職員配置加算Ⅱ1(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code夜勤職員配置加算Ⅱ１)
    End Function
    Public Function Is加減算_看護体制加算Ⅰ1(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code看護体制加算Ⅰ１)
    End Function
    Public Function Is加減算_看護体制加算Ⅰ2(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code看護体制加算Ⅰ２)
    End Function
    Public Function Is加減算_看護体制加算Ⅱ1(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code看護体制加算Ⅱ１)
    End Function
    Public Function Is加減算_看護体制加算Ⅱ2(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code看護体制加算Ⅱ２)
    End Function

    Public Function Is加減算_口腔衛生管理加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        ' Type 55 looks for the code from the 55 schedule class; every other type, including
        ' short-stay ones, looks for the 51 facility code.
        If 55 = Me.intサービス種類 Then
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code口腔衛生管理加算)
        Else
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code口腔衛生管理加算)
        End If
    End Function
    Public Function Is加減算_日常生活継続支援加算１(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code日常生活継続支援加算１)
    End Function
    Public Function Is加減算_日常生活継続支援加算２(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code日常生活継続支援加算２)
    End Function
    Public Function Is加減算_常勤医師配置加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code常勤医師配置加算)
    End Function

    Public Function Is加減算_精神科医療養指導加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code精神科医療養指導加算)
    End Function

    Public Function Is加減算_障害者生活支援体制加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        ' Only the Ⅰ variant of this code is checked, so a record holding a different variant
        ' returns False here.
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code障害者生活支援体制加算Ⅰ)
    End Function

    Public Function Is加減算_小規模拠点集合体制加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール54_小規模特養.Code小規模拠点集合施設加算)
    End Function


    Public Function Is加減算_看取り介護加算Ⅰ(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ１)
    End Function
    Public Function Is加減算_看取り介護加算Ⅱ(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ２)
    End Function

    Public Function Is加減算_在宅復帰支援機能加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        ' Same split as the oral hygiene check: the 55 code for type 55, the 51 facility code for
        ' everything else.
        If 55 = Me.intサービス種類 Then
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code在宅復帰支援機能加算)
        Else
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code在宅復帰支援機能加算)
        End If
    End Function
    Public Function Is加減算_在宅入所相互利用加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code在宅入所相互利用加算)
    End Function

    Public Function Is加減算_外泊時費用(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        ' Types other than 55 fall to the 52 facility code, not the 51 one.
        If 55 = Me.intサービス種類 Then
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code外泊時費用)
        Else
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール52_保健施設.Code外泊時費用)
        End If
    End Function

    Public Function Is加減算_送迎加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean

        ' Types 21 and 24 use the 21 code and "2A"/"2B" use the 2A code. Every remaining type, 22
        ' and 25 included, falls to the 22 code, so there is no False-by-default branch.
        If 21 = Me.intサービス種類 OrElse 24 = Me.intサービス種類 Then
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code送迎加算)
        ElseIf Me.strサービス種類 = "2A" OrElse Me.strサービス種類 = "2B" Then
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code送迎加算)
        Else
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール22_短期老健.Code送迎加算)
        End If
    End Function


    Public Function Is加減算_在宅中重度者受入加算１(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算１)
    End Function
    Public Function Is加減算_在宅中重度者受入加算２(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算２)
    End Function
    Public Function Is加減算_在宅中重度者受入加算３(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算３)
    End Function
    Public Function Is加減算_在宅中重度者受入加算４(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算４)
    End Function

    Public Function Is加減算_短期_療養食加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        ' Integer types are tested before the "2A"/"2B" strings, so a record whose integer type is
        ' 21, 22, 24 or 25 never reaches the string test.
        If 21 = Me.intサービス種類 OrElse 24 = Me.intサービス種類 Then
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code療養食加算)
        ElseIf 22 = Me.intサービス種類 OrElse 25 = Me.intサービス種類 Then
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール22_短期老健.Code療養食加算)
        ElseIf Me.strサービス種類 = "2A" OrElse Me.strサービス種類 = "2B" Then
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code療養食加算)
        Else

            ' Nothing in a Boolean function converts to False, so any other service type reports
            ' the add-on as absent.
            Return Nothing
        End If
    End Function

    Public Function Is加減算_短期21_看護体制加算Ⅰ(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code看護体制加算Ⅰ)
    End Function
    Public Function Is加減算_短期21_看護体制加算Ⅱ(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code看護体制加算Ⅱ)
    End Function
    ''' <summary>
    ''' jjV2 must not be Nothing, because its 定員数区分 is read. The value "2" selects the ロ code; any
    ''' other value, empty included, selects the イ code.
    ''' </summary>
    Public Function Is加減算_短期21_看護体制加算Ⅲ(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, ByVal jjV2 As cCashJigyosyo, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, If(jjV2.詳細_短期生活_定員数区分 = "2", cV4_月間スケジュール21_短期生活.Code看護体制加算Ⅲロ, cV4_月間スケジュール21_短期生活.Code看護体制加算Ⅲイ))
    End Function
    Public Function Is加減算_短期21_看護体制加算Ⅳ(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, ByVal jjV2 As cCashJigyosyo, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, If(jjV2.詳細_短期生活_定員数区分 = "2", cV4_月間スケジュール21_短期生活.Code看護体制加算Ⅳロ, cV4_月間スケジュール21_短期生活.Code看護体制加算Ⅳイ))
    End Function

    Public Function Is加減算_短期_夜勤職員配置加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール22_短期老健.Code夜勤職員配置加算)
    End Function

    Public Function Is加減算_短期21_夜勤職員配置加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As String
        ' OrElse stops at the first hit: Ⅰ or Ⅱ gives "2", Ⅲ or Ⅳ gives "3". The labels "2" and
        ' "3" have no text part, unlike "1.なし", so callers comparing labels must match these exact
        ' forms.
        If is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code夜勤職員配置加算Ⅰ) OrElse is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code夜勤職員配置加算Ⅱ) Then
            Return "2"
        ElseIf is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code夜勤職員配置加算Ⅲ) OrElse is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code夜勤職員配置加算Ⅳ) Then
            Return "3"
        Else
            Return "1.なし"
        End If
    End Function

    Public Function Is加減算_認知症緊急対応(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        If 55 = Me.intサービス種類 Then
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code認知症緊急対応加算)
        ElseIf Me.strサービス種類 = "2A" OrElse Me.strサービス種類 = "2B" Then
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code認知症緊急対応加算)
        ElseIf 52 = Me.intサービス種類 Then
            ' The facility category for this service type is converted to an integer. A value of 5
            ' or more selects 認知症緊急対応加算２ and anything lower, including 0, selects 加算１.
            Dim b従来型とユニット型 As Boolean = (5 <= FCLib.fc.ToInt(cCashJigyosyo.f_Get施設区分_自社サービス種類別(Me.intサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない), False))
            ' IIf evaluates both codes and returns an Object, which Option Strict Off lets through
            ' as the code argument.
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, IIf(b従来型とユニット型, cV4_月間スケジュール52_保健施設.Code認知症緊急対応加算２, cV4_月間スケジュール52_保健施設.Code認知症緊急対応加算１))
        Else
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール22_短期老健.Code認知症緊急対応加算)
        End If
    End Function

    
    ''' <summary>
    ''' Codes are tested in the order Ⅰロ, Ⅱ, Ⅲ, Ⅰイ and the first hit wins. The label numbers do not
    ''' follow that order: Ⅰイ is checked last yet returns "5.加算Ⅰイ". All four codes come from the 21
    ''' schedule class whatever the record's type.
    ''' </summary>
    Public Function Get加減算_サービス提供体制加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As String
        Dim iサービス提供体制加算Ⅰロ As String = cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅰロ
        Dim iサービス提供体制加算Ⅱ As String = cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅱ
        Dim iサービス提供体制加算Ⅲ As String = cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅲ
        Dim iサービス提供体制加算Ⅰイ As String = cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅰイ

        If Me.is加減算_オプション行Sub(iプランまたは実績, i日付, iサービス提供体制加算Ⅰロ) Then
            Return "2.加算Ⅰロ"
        ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, iサービス提供体制加算Ⅱ) Then
            Return "3.加算Ⅱ"
        ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, iサービス提供体制加算Ⅲ) Then
            Return "4.加算Ⅲ"
        ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, iサービス提供体制加算Ⅰイ) Then
            Return "5.加算Ⅰイ"
        Else
            Return "1.なし"
        End If
    End Function

    Public Function Get加減算_認知症専門ケア加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As String
        ' Ⅰ is tested before Ⅱ, so a record holding both returns "2.加算Ⅰ"; the codes come from the
        ' 32 schedule class.
        If Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール32_認知GH.Code認知症専門ケア加算Ⅰ) Then
            Return "2.加算Ⅰ"
        ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール32_認知GH.Code認知症専門ケア加算Ⅱ) Then
            Return "3.加算Ⅱ"
        Else
            Return "1.なし"
        End If
    End Function
    ''' <summary>
    ''' Same Ⅰ-then-Ⅱ order and labels as above, using the 21 schedule codes; it returns a label
    ''' string despite the Is prefix.
    ''' </summary>
    Public Function Is加減算_短期2124_認知症専門ケア加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As String
        If Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code認知症専門ケア加算Ⅰ) Then
            Return "2.加算Ⅰ"
        ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code認知症専門ケア加算Ⅱ) Then
            Return "3.加算Ⅱ"
        Else
            Return "1.なし"
        End If
    End Function
    ''' <summary>
    ''' Same pattern with the 22 schedule codes.
    ''' </summary>
    Public Function Is加減算_短期2225_認知症専門ケア加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As String
        If Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール22_短期老健.Code認知症専門ケア加算Ⅰ) Then
            Return "2.加算Ⅰ"
        ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール22_短期老健.Code認知症専門ケア加算Ⅱ) Then
            Return "3.加算Ⅱ"
        Else
            Return "1.なし"
        End If
    End Function
    ''' <summary>
    ''' Same pattern with the 2A schedule codes.
    ''' </summary>
    Public Function Is加減算_短期2A2B_認知症専門ケア加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As String
        If Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code認知症専門ケア加算Ⅰ) Then
            Return "2.加算Ⅰ"
        ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code認知症専門ケア加算Ⅱ) Then
            Return "3.加算Ⅱ"
        Else
            Return "1.なし"
        End If
    End Function
    ''' <summary>
    ''' Ⅰ is tested before Ⅱ using the 22 schedule codes; no hit gives "1.なし".
    ''' </summary>
    Public Function Is加減算_短期2225_在宅復帰在宅療養支援機能加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As String
        If Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール22_短期老健.Code在宅復帰在宅療養支援機能加算Ⅰ) Then
            Return "2.加算Ⅰ"
        ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール22_短期老健.Code在宅復帰在宅療養支援機能加算Ⅱ) Then
            Return "3.加算Ⅱ"
        Else
            Return "1.なし"
        End If
    End Function

    ''' <summary>
    ''' Always checks the 52 facility code, whatever the record's type, unlike Is加減算_在宅復帰支援機能加算,
    ''' which switches on type 55.
    ''' </summary>
    Public Function Is加減算_保健施設_在宅復帰支援機能加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール52_保健施設.Code在宅復帰支援機能加算)
    End Function
    Public Function Is加減算_退居時相談援助加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール32_認知GH.Code退居時相談援助加算)
    End Function
    ''' <summary>
    ''' Ⅰ is tested before Ⅱ using the 32 schedule codes.
    ''' </summary>
    Public Function Get加減算_夜間支援体制加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As String
        If Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール32_認知GH.Code夜間支援体制加算Ⅰ) Then
            Return "2.加算Ⅰ"
        ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール32_認知GH.Code夜間支援体制加算Ⅱ) Then
            Return "3.加算Ⅱ"
        Else
            Return "1.なし"
        End If
    End Function
    ''' <summary>
    ''' Service type is compared as the string "55" here, not as an integer; types other than "55",
    ''' "2A" and "2B" reach the final False without any lookup.
    ''' </summary>
    Public Function Is加減算_療養環境減算１(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        '①療養環境改善式
        If Me.strサービス種類 = "55" Then
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code療養環境減算１)
        ElseIf Me.strサービス種類 = "2A" OrElse Me.strサービス種類 = "2B" Then
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code療養環境減算１)
        End If
        Return False
    End Function
    ''' <summary>
    ''' Same routing as 減算１ with the ２ codes.
    ''' </summary>
    Public Function Is加減算_療養環境減算２(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        '①療養環境改善式
        If Me.strサービス種類 = "55" Then
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code療養環境減算２)
        ElseIf Me.strサービス種類 = "2A" OrElse Me.strサービス種類 = "2B" Then
            Return Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code療養環境減算２)
        End If

        Return False

    End Function
    ''' <summary>
    ''' Within type 55 or "2A"/"2B", tiers Ⅰ to Ⅳ are tested in that order. The labels carry the
    ''' prefixes 2, 3, 7 and 5, so Ⅲ is "7.加算型Ⅲ" and Ⅳ is "5.加算型Ⅳ". Other types, or a matching type
    ''' with no tier set, fall through to "1.なし".
    ''' </summary>
    Public Function Is加減算_夜間勤務等看護(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As String
        If Me.strサービス種類 = "55" Then
            If Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code夜間勤務等看護加算Ⅰ) Then
                Return "2.加算型Ⅰ"
            ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code夜間勤務等看護加算Ⅱ) Then
                Return "3.加算型Ⅱ"
            ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code夜間勤務等看護加算Ⅲ) Then
                Return "7.加算型Ⅲ"
            ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code夜間勤務等看護加算Ⅳ) Then
                Return "5.加算型Ⅳ"
            End If
        ElseIf Me.strサービス種類 = "2A" OrElse Me.strサービス種類 = "2B" Then
            If Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code夜間勤務等看護加算Ⅰ) Then
                Return "2.加算型Ⅰ"
            ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code夜間勤務等看護加算Ⅱ) Then
                Return "3.加算型Ⅱ"
            ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code夜間勤務等看護加算Ⅲ) Then
                Return "7.加算型Ⅲ"
            ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code夜間勤務等看護加算Ⅳ) Then
                Return "5.加算型Ⅳ"
            End If
        End If

        Return "1.なし"
    End Function

    ''' <summary>
    ''' Within type 55 or "2A"/"2B", both Ⅰ codes map to "2.加算Ⅰ" and both Ⅱ codes to "3.加算Ⅱ", with Ⅰ
    ''' tested first; anything else ends at "1.なし".
    ''' </summary>
    Public Function Is加減算_重度認知症疾患療養体制加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As String
        If Me.strサービス種類 = "55" Then
            If Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code重度認知症疾患療養体制加算Ⅰ１) Then
                Return "2.加算Ⅰ"
            ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code重度認知症疾患療養体制加算Ⅰ２) Then
                Return "2.加算Ⅰ"
            ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code重度認知症疾患療養体制加算Ⅱ１) Then
                Return "3.加算Ⅱ"
            ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code重度認知症疾患療養体制加算Ⅱ２) Then
                Return "3.加算Ⅱ"
            End If
        ElseIf Me.strサービス種類 = "2A" OrElse Me.strサービス種類 = "2B" Then
            If Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code重度認知症疾患療養体制加算Ⅰ１) Then
                Return "2.加算Ⅰ"
            ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code重度認知症疾患療養体制加算Ⅰ２) Then
                Return "2.加算Ⅰ"
            ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code重度認知症疾患療養体制加算Ⅱ１) Then
                Return "3.加算Ⅱ"
            ElseIf Me.is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code重度認知症疾患療養体制加算Ⅱ２) Then
                Return "3.加算Ⅱ"
            End If
        End If
        Return "1.なし"
    End Function

    ''' <summary>
    ''' The getter returns the stored plan or actual reason. Only when that is empty does it fall
    ''' back to the monthly reason for the record's service type. Integer types are tested before
    ''' the "2A", "2B" and "55" strings, and an unmatched type leaves "" as the result.
    ''' </summary>
    Public Property __対象_入所_短期系_適用理由(ByVal iプランはまたは実績 As en.プランまたは実績) As String
        Get
            Dim iret_val As String = ""

            ' Any flag value other than 予定 reads the actual-side field.
            If iプランはまたは実績 = FCLib.en.プランまたは実績.予定 Then
                iret_val = Me.対象_入所_短期系_摘要理由_予定
            Else
                iret_val = Me.対象_入所_短期系_摘要理由_実績
            End If

            If "" = iret_val Then
                If 21 = Me.intサービス種類 Then
                    iret_val = Me.対象_21_月単位_摘要理由
                ElseIf 24 = Me.intサービス種類 Then
                    iret_val = Me.対象_24_月単位_摘要理由
                ElseIf 22 = Me.intサービス種類 Then
                    iret_val = Me.対象_22_月単位_摘要理由
                ElseIf 25 = Me.intサービス種類 Then
                    iret_val = Me.対象_25_月単位_摘要理由
                ElseIf FCLib.fc.特養版_サービス種類 = Me.intサービス種類 Then
                    iret_val = Me.対象_51_月単位_摘要理由
                ElseIf 52 = Me.intサービス種類 Then
                    iret_val = Me.対象_51_月単位_摘要理由
                ElseIf "2A" = Me.strサービス種類 Then
                    iret_val = Me.対象_2A_月単位_摘要理由
                ElseIf "2B" = Me.strサービス種類 Then
                    iret_val = Me.対象_2B_月単位_摘要理由
                ElseIf "55" = Me.strサービス種類 Then
                    iret_val = Me.対象_55_月単位_摘要理由
                End If
            End If
            Return iret_val
        End Get

        Set(value As String)
            If FCLib.en.プランまたは実績.予定 = iプランはまたは実績 Then
                Me.対象_入所_短期系_摘要理由_予定 = value
            Else
                Me.対象_入所_短期系_摘要理由_実績 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plan or actual value as stored, with no fallback, so an unset value reads back as empty or
    ''' Nothing.
    ''' </summary>
    Public Property __対象_短期系_重度療養管理加算の摘要(ByVal iプランはまたは実績 As en.プランまたは実績) As String
        Get
            Dim iret_val As String = ""
            If FCLib.en.プランまたは実績.予定 = iプランはまたは実績 Then
                iret_val = Me.m対象_短期系_重度療養管理加算の摘要_予定
            Else
                iret_val = Me.m対象_短期系_重度療養管理加算の摘要_実績
            End If
            Return iret_val
        End Get

        Set(value As String)
            If FCLib.en.プランまたは実績.予定 = iプランはまたは実績 Then
                Me.m対象_短期系_重度療養管理加算の摘要_予定 = value
            Else
                Me.m対象_短期系_重度療養管理加算の摘要_実績 = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same two-slot pattern as above; any flag other than 予定 uses the actual slot.
    ''' </summary>
    Public Property __対象_短期21_医療連携強化加算の摘要(ByVal iプランはまたは実績 As en.プランまたは実績) As String
        Get
            Dim iret_val As String = ""

            If FCLib.en.プランまたは実績.予定 = iプランはまたは実績 Then
                iret_val = Me.m対象_短期21_医療連携強化加算の摘要_予定
            Else
                iret_val = Me.m対象_短期21_医療連携強化加算の摘要_実績
            End If

            Return iret_val
        End Get

        Set(value As String)
            If FCLib.en.プランまたは実績.予定 = iプランはまたは実績 Then
                Me.m対象_短期21_医療連携強化加算の摘要_予定 = value
            Else
                Me.m対象_短期21_医療連携強化加算の摘要_実績 = value

            End If
        End Set
    End Property

    ''' <summary>
    ''' Scans days 1 to 31 upward and returns the first day for which Get日付 on the actual side gives
    ''' a positive value, or 0 when no day does.
    ''' </summary>
    Public ReadOnly Property Get最初の実績算定日() As Integer
        Get
            Dim ixx As Integer = 0
            For ixx = 1 To 31
                If 0 < Me.Get日付(FCLib.en.プランまたは実績.実績, ixx, "") Then
                    Return ixx
                End If
            Next
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Same test scanning from 31 down to 1, so it returns the last such day; a single qualifying
    ''' day makes this equal to Get最初の実績算定日.
    ''' </summary>
    Public ReadOnly Property Get最終の実績算定日() As Integer
        Get
            Dim ixx As Integer = 0
            For ixx = 31 To 1 Step -1
                If 0 < Me.Get日付(FCLib.en.プランまたは実績.実績, ixx, "") Then
                    Return ixx
                End If
            Next
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Uses the same upward scan and test as Get最初の実績算定日, so the two always return the same day.
    ''' </summary>
    Public ReadOnly Property Get対象_施設_老人訪問看護指示加算_算定日() As Integer
        Get
            Dim ixx As Integer = 0
            For ixx = 1 To 31
                If 0 < Me.Get日付(FCLib.en.プランまたは実績.実績, ixx, "") Then
                    Return ixx
                End If
            Next
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Looks up the non-insurance service entry by this record's サービスコード. The calculation unit is
    ''' returned only when the entry has a non-empty 課金コード; otherwise the result is "".
    ''' </summary>
    Public ReadOnly Property 対象99_サービス単位() As String
        Get
            Dim ci As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(Me.サービスコード)
            If "" <> ci.課金コード Then
                Return ci.料金計算単位
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Despite being a getter, this can change the stored list: for types 52, 22 and 25 it appends
    ''' an emergency treatment code when neither variant is present. An empty list returns an empty
    ''' array before that step, so nothing is added until the list has at least one code.
    ''' </summary>
    Public ReadOnly Property Getオプション_サービスコード_リスト() As String()
        Get
            Dim iコード一覧 As String()
            If "" = Me.オプション_サービスコード_リスト Then
                Dim i空の一覧 As String() = New String() {}
                Return i空の一覧
            Else
                If 52 = Me.intサービス種類 OrElse 22 = Me.intサービス種類 OrElse 25 = Me.intサービス種類 Then
                    ' InStr does a substring match, so a code anywhere inside the joined string,
                    ' even as part of a longer code, counts as present.
                    If 0 = InStr(Me.オプション_サービスコード_リスト, cV4_月間スケジュール52_保健施設.Code緊急時治療管理１) AndAlso 0 = InStr(Me.オプション_サービスコード_リスト, cV4_月間スケジュール52_保健施設.Code緊急時治療管理２) Then
                        ' Mid with the string length gives the last character. A vbCr is added
                        ' only if the list does not already end with one, so the appended code
                        ' starts a new entry.
                        If vbCr <> Mid(Me.オプション_サービスコード_リスト, Len(Me.オプション_サービスコード_リスト)) Then Me.オプション_サービスコード_リスト &= vbCr
                        ' The staffing category for this type is converted to an integer. Exactly
                        ' 2 selects 緊急時治療管理２; any other value selects １.
                        Dim b人員区分２ As Boolean = (2 = FCLib.fc.ToInt(cCashJigyosyo.f_Get人員区分_自社サービス種類別(Me.intサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない), False))
                        Me.オプション_サービスコード_リスト &= CStr(IIf(b人員区分２, cV4_月間スケジュール52_保健施設.Code緊急時治療管理２, cV4_月間スケジュール52_保健施設.Code緊急時治療管理１))
                    End If
                End If
                ' Split on vbCr turns "X" & vbCr & "Y" into {"X","Y"}. A trailing vbCr, which the
                ' branch above removes only for types 52, 22 and 25, would leave an empty last
                ' element.
                iコード一覧 = Split(Me.オプション_サービスコード_リスト, vbCr)
                Return iコード一覧
            End If
        End Get
    End Property

    ''' <summary>
    ''' Reads the list through the getter first, so for types 52, 22 and 25 the emergency code may
    ''' be appended before the new one. Example: list "X", type 52, add "Y" gives "X", the emergency
    ''' code, then "Y", joined by vbCr.
    ''' </summary>
    Public Sub _Addオプション_サービスコード(ByVal iコード As String)
        Dim iコード一覧 As String() = Me.Getオプション_サービスコード_リスト
        Dim i登録済コード As String
        For Each i登録済コード In iコード一覧
            ' The duplicate test is an exact match on whole entries, unlike the substring test in
            ' the getter; a code already present returns without change.
            If i登録済コード = iコード Then
                Return
            End If
        Next
        ' The separator is added only when the list is non-empty, so the first code is stored
        ' without a leading vbCr.
        If "" <> Me.オプション_サービスコード_リスト Then Me.オプション_サービスコード_リスト &= vbCr
        Me.オプション_サービスコード_リスト &= iコード
    End Sub


End Class
