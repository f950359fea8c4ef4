' Answers, for one row of monthly service-voucher data, whether each add-on or reduction code is
' marked, either on one given day or anywhere in the month, on the plan side or the actual side.
' Three members read the public サービスコード名称 text and derive a flag or a tier label from substrings
' in it. Most other members pick a code constant from a per-service schedule class, choosing it by
' intサービス種類 or strサービス種類, and pass it to is加減算_オプション行Sub. That helper finds the code in
' Getオプション_サービスコード_リスト and reads the date slot at the same index through getXX_日付, where any
' positive value counts as marked. Some members also ask cCashJigyosyo for a facility or staffing
' category, or read the day-trip short-stay label, to choose between two variants of a code.
Option Strict Off
Option Explicit On

Imports System.Data.SqlTypes
Imports FCLib.cCommon

Partial Public Class cV4_提供票_月間DB_データ
    ''' <summary>
    ''' Service code name that the name-based members below search. Callers must set it before
    ''' reading them. If it is Nothing, InStr returns 0, so those members give False or "1.なし".
    ''' </summary>
    Public サービスコード名称 As String


    ''' <summary>
    ''' True when "30日超" appears anywhere in the name. The position in the name does not matter.
    ''' </summary>
    Public ReadOnly Property Is加減算M_短期系_30日超え As Boolean
        Get
            Return IIf(InStr(サービスコード名称, "30日超") > 0, True, False)
        End Get
    End Property


    ''' <summary>
    ''' Maps the service name to a day-trip short-stay tier label, or "1.なし". The order of the
    ''' checks decides the result: a name that contains both １ and ２ gets the １ label. Callers turn
    ''' this label into a number with fc.ToInt and compare it with 3 or 4, so changing the label
    ''' text changes those branches.
    ''' </summary>
    Public ReadOnly Property Get加減算M_短期系_日帰りショート As String
        Get

            ' Only full-width digits are searched for. In this branch the whole name is searched,
            ' including any text after a "・".
            If InStr(サービスコード名称, "特定老短") > 0 Then
                If InStr(サービスコード名称, "１") > 0 Then
                    Return "4.3H以上4H未満"
                ElseIf InStr(サービスコード名称, "２") > 0 Then
                    Return "6.4H以上6H未満"
                ElseIf InStr(サービスコード名称, "３") > 0 Then
                    Return "8.6H以上8H未満"
                End If
            ElseIf InStr(サービスコード名称, "特定医療院短期") > 0 Then
                ' For this service, only the part before the first "・" is searched for a digit.
                ' This keeps digits that come after the separator from choosing the tier.
                Dim str名称 As String = サービスコード名称

                ' Example: for 特定医療院短期 followed by ２, then ・, then text that contains １, str名称 is
                ' cut to the part ending in ２. The result is the ２ label rather than the １ label.
                If InStr(サービスコード名称, "・") > 0 Then
                    str名称 = Left(サービスコード名称, InStr(サービスコード名称, "・") - 1)
                End If
                If InStr(str名称, "１") > 0 Then
                    Return "4.3H以上4H未満"
                ElseIf InStr(str名称, "２") > 0 Then
                    Return "6.4H以上6H未満"
                ElseIf InStr(str名称, "３") > 0 Then
                    Return "8.6H以上8H未満"
                End If
            End If
            ' Reached when neither prefix matches, or when a matching name has none of the three
            ' full-width digits.
            Return "1.なし"
        End Get
    End Property

    ''' <summary>
    ''' True when "・未" appears in the name. Names that contain only "未", without the "・" before it,
    ''' give False.
    ''' </summary>
    Public ReadOnly Property Is加減算M_短期系_ユニットケア体制未整備 As Boolean
        Get

            Return IIf(InStr(サービスコード名称, "・未") > 0, True, False)

        End Get
    End Property

    ''' <summary>
    ''' As the Default property, it lets callers index the object directly as obj(プランまたは実績, 日付). A
    ''' day of 0 (the default) means any day in the month.
    ''' </summary>
    Default Public ReadOnly Property [Is加減算_短期21_機能訓練体制加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Get
            Return Is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code機能訓練体制加算)
        End Get
    End Property

    Public Function Is加減算_短期21_個別機能訓練加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return Is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code個別機能訓練加算)
    End Function

    Public Function Is加減算_短期21_医療連携強化加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return Is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code医療連携強化加算)
    End Function

    Public Function Is加減算_短期21_長期利用減算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return Is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code長期利用減算)
    End Function

    ''' <summary>
    ''' Uses the same 21-series code constant as Is加減算_短期21_個別機能訓練加算, so both return the same answer
    ''' for the same row and day.
    ''' </summary>
    Public Function Is加減算_短期24_個別機能訓練加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return Is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code個別機能訓練加算)
    End Function

    Public Function Is加減算_短期21_生活相談員配置等加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return Is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code生活相談員配置等加算)
    End Function
    ''' <summary>
    ''' Looks up the same 21-series code as the 短期21 version, so the two always agree.
    ''' </summary>
    Public Function Is加減算_短期24_生活相談員配置等加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return Is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code生活相談員配置等加算)
    End Function

    Public ReadOnly Property [Is加減算_短期22_個別リハ加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Get
            Return Is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール22_短期老健.Code個別リハビリ加算)
        End Get
    End Property
    Public ReadOnly Property [Is加減算_短期22_認知症ケア加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Get
            Return Is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール22_短期老健.Code認知症ケア加算)
        End Get
    End Property

    ''' <summary>
    ''' Takes no day from the caller. It always reads slot 32 for the code rather than a calendar
    ''' day, so the 1–31 month scan never runs here.
    ''' </summary>
    Public ReadOnly Property [Is加減算_医療機関連携加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績) As Boolean
        Get

            Return Is加減算_オプション行Sub(iプランまたは実績, 32, cV4_月間スケジュール33_特定施設.Code医療機関連携加算)

        End Get
    End Property

    ''' <summary>
    ''' Core lookup. It finds the first index whose code equals the argument. Later duplicates of
    ''' the same code are never read. A code that is not in the list gives False without reading any
    ''' dates.
    ''' </summary>
    Private Function is加減算_オプション行Sub(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, ByVal i日付 As Integer, ByVal code As String) As Boolean
        Dim i As Integer
        For i = 0 To Getオプション_サービスコード_リスト.Length - 1
            If code = Getオプション_サービスコード_リスト(i) Then
                ' A positive day checks only that day. A day of 0 or below falls through to the
                ' month scan.
                If 0 < i日付 Then
                    Return getXX_日付(iプランまたは実績, i日付, getオプション日付nn_リスト(Me, i)) > 0
                Else
                    ' Scans days 1 to 31 and stops at the first marked day. Example: if only day
                    ' 15 holds 1, the scan returns True when mi_日 reaches 15. If no day holds a
                    ' positive value, it returns False.
                    For mi_日 As Integer = 1 To 31
                        If 0 < getXX_日付(iプランまたは実績, mi_日, getオプション日付nn_リスト(Me, i)) Then
                            Return True
                        End If
                    Next
                    Return False
                End If
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Unlike its neighbours, it searches for a literal code string rather than a schedule-class
    ''' constant.
    ''' </summary>
    Public Function [Is加減算_訪問_短期集中リハ加算１](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return Is加減算_オプション行Sub(iプランまたは実績, i日付, "5001")
    End Function
    Public Function [Is加減算_訪問_短期集中リハ加算２](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return Is加減算_オプション行Sub(iプランまたは実績, i日付, "5002")
    End Function

    Public Function [Is加減算_入浴介助加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return Is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール16_通所リハ.Code入浴介助加算)
    End Function

    Public Function [Is加減算_個別機能訓練加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return Is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code個別機能訓練加算)
    End Function

    ''' <summary>
    ''' Service types 33, 35 and 27 take the first branch, and 36 and 28 take the second. Both
    ''' branches look up the same 特定施設 code. Any other type returns False without a lookup.
    ''' </summary>
    Public Function [Is加減算_夜間看護体制加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        If intサービス種類 = 33 OrElse intサービス種類 = 35 OrElse intサービス種類 = 27 Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール33_特定施設.Code夜間看護体制加算)
        ElseIf intサービス種類 = 36 OrElse intサービス種類 = 28 Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール33_特定施設.Code夜間看護体制加算)

        End If
        Return False
    End Function
    Public Function [Get加減算_通所介護_個別機能訓練加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As String
        If is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール15_通所介護.Code個別機能訓練加算1) Then
            Return "2.加算Ⅰ"
        Else
            If is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール15_通所介護.Code個別機能訓練加算2) Then
                Return "3.加算Ⅱ"

            End If

        End If
        Return "1.なし"
    End Function

    ''' <summary>
    ''' intサービス種類 55 is tested before the string type. A row with type 55 never reaches the "2A" or
    ''' "2B" branches.
    ''' </summary>
    Public Function [Is加減算_若年性認知症利用者受入加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean

        If intサービス種類 = 55 Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code若年性認知症受入加算)

        ElseIf strサービス種類 = "2A" Then
            ' For "2A", a day-trip label of 4 or more from fc.ToInt selects variant ２. Anything
            ' lower, including "1.なし", selects variant １.
            If fc.ToInt(Get加減算M_短期系_日帰りショート, False) >= 4 Then
                Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code若年性認知症受入加算２)
            Else
                Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code若年性認知症受入加算１)
            End If
        ElseIf strサービス種類 = "2B" Then
            ' "2B" always uses variant １ of the 2A class and ignores the day-trip label.
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code若年性認知症受入加算１)
        End If

        ' Type 22 takes the day-trip code only when the label reaches 4. Below that it falls
        ' through to the 短期生活 code on the last line.
        If intサービス種類 = 22 Then
            If fc.ToInt(Get加減算M_短期系_日帰りショート, False) >= 4 Then
                Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール22_短期老健.Code日帰り若年性認知症利用者受入加算)
            End If
        End If

        ' The fallback for every other service type, including type 22 below the day-trip
        ' threshold.
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code若年性認知症利用者受入加算)
    End Function

    ''' <summary>
    ''' The 特養版 service type and type 52 share the 福祉施設 code, and 55 has its own code.
    ''' </summary>
    Public Function [Is加減算_栄養マネジメント加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean

        If intサービス種類 = FCLib.fc.特養版_サービス種類 OrElse intサービス種類 = 52 Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code栄養マネジメント加算)
        ElseIf intサービス種類 = 55 Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code栄養マネジメント加算)
        Else
            ' Every other type, including ones this class does not otherwise handle, looks up the
            ' 通所リハ 栄養改善 code.
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール16_通所リハ.Code栄養改善加算)
        End If
    End Function


    Public Function [Is加減算_口腔機能向上加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール16_通所リハ.Code口腔機能向上加算)
    End Function

    Public Function [Is加減算_リハマネジメント加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール16_通所リハ.Codeリハビリマネジメント加算)
    End Function
    Public Function [Is加減算_通所_個別リハ加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール16_通所リハ.Code個別リハビリ加算)
    End Function
    Public Function [Is加減算_療法士体制強化加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール16_通所リハ.Code理学療法士等体制強化加算)
    End Function

    Public Function [Is加減算_通所_短期集中リハ加算１](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール16_通所リハ.Code短期集中リハビリ加算1)
    End Function
    Public Function [Is加減算_通所_短期集中リハ加算２](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール16_通所リハ.Code短期集中リハビリ加算2)
    End Function


    ''' <summary>
    ''' i日付 is required here. It is passed straight to getXX_日付, so 0 does not trigger a month scan
    ''' the way the helper does.
    ''' </summary>
    Public Function [Is加減算_医療連携体制加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, ByVal i日付 As Integer) As Boolean
        Dim i As Integer
        For i = 0 To Getオプション_サービスコード_リスト.Length - 1
            ' The type test does not depend on i. For any type other than 33 or 35, the loop runs
            ' to the end and the function returns False.
            If intサービス種類 = 33 OrElse intサービス種類 = 35 Then
                If cV4_月間スケジュール33_特定施設.Code医療機関連携加算 = Getオプション_サービスコード_リスト(i) Then
                    If 0 < getXX_日付(iプランまたは実績, i日付, getオプション日付nn_リスト(Me, i)) Then
                        Return True
                    End If
                    ' If the given day is not marked, the answer falls back to slot 32 for the
                    ' same code. So either the day or slot 32 being positive gives True.
                    Return getXX_日付(iプランまたは実績, 32, getオプション日付nn_リスト(Me, i)) > 0
                End If
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Checked in the order Ⅰ, Ⅱ, Ⅲ, so the first marked tier wins. "1.なし" comes back only when
    ''' none of the three is marked.
    ''' </summary>
    Public Function [Get加減算_GH医療連携体制加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, ByVal i日付 As Integer) As String
        If is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール38_短期認知GH.Code医療連携体制加算Ⅰ) Then
            Return "2.加算Ⅰ"
        ElseIf is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール38_短期認知GH.Code医療連携体制加算Ⅱ) Then
            Return "3.加算Ⅱ"
        ElseIf is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール38_短期認知GH.Code医療連携体制加算Ⅲ) Then
            Return "4.加算Ⅲ"
        Else
            Return "1.なし"
        End If
    End Function

    ''' <summary>
    ''' Each service type is paired with its own 初期加算 code, and a code is accepted only with its
    ''' matching type. Types 32 and 37 share the 認知GH code.
    ''' </summary>
    Public Function [Is加減算_初期加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, ByVal i日付 As Integer) As Boolean
        Dim i As Integer
        For i = 0 To Getオプション_サービスコード_リスト.Length - 1
            If ((intサービス種類 = 32 OrElse intサービス種類 = 37) AndAlso cV4_月間スケジュール32_認知GH.Code初期加算 = Getオプション_サービスコード_リスト(i)) _
                OrElse (intサービス種類 = 52 AndAlso cV4_月間スケジュール52_保健施設.Code初期加算 = Getオプション_サービスコード_リスト(i)) _
                OrElse (intサービス種類 = fc.特養版_サービス種類 AndAlso cV4_月間スケジュール51_福祉施設.Code初期加算 = Getオプション_サービスコード_リスト(i)) _
                OrElse (intサービス種類 = 55 AndAlso cV4_月間スケジュール55_介護医療院.Code初期加算 = Getオプション_サービスコード_リスト(i)) Then

                ' Returns at the first matching index and reads only the day given. There is no
                ' month scan, so a day of 0 is passed to getXX_日付 as is.
                Return 0 < getXX_日付(iプランまたは実績, i日付, getオプション日付nn_リスト(Me, i))
            End If
        Next
        Return False
    End Function


    Public Function [Is加減算_アクティビティ加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール65_予防通所介護.Codeアクティビティ加算)
    End Function
    Public Function [Is加減算_運動器機能向上加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール66_予防通所リハ.Code運動器機能向上加算)
    End Function

    Public Function [Is加減算_栄養改善加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール66_予防通所リハ.Code栄養改善加算)
    End Function

    Public Function [Is加減算_予防口腔機能向上加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール66_予防通所リハ.Code予防口腔機能向上加算)
    End Function
    Public Function [Is加減算_事業所評価加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール66_予防通所リハ.Code事業所評価加算)
    End Function

    ''' <summary>
    ''' Type 55 is tested before "2A"/"2B". Every remaining type uses the 短期老健 code.
    ''' </summary>
    Public Function Is加減算_療養食加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean

        If intサービス種類 = 55 Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code療養食加算)

        ElseIf strサービス種類 = "2A" OrElse strサービス種類 = "2B" Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code療養食加算)

        Else
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール22_短期老健.Code療養食加算)

        End If
    End Function


    ''' <summary>
    ''' There is no service-type check. A day-trip label of 3 or more from fc.ToInt selects the
    ''' day-trip code, and otherwise the regular code is used.
    ''' </summary>
    Public Function Is加減算_重度療養管理加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean

        If fc.ToInt(Get加減算M_短期系_日帰りショート, False) >= 3 Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール22_短期老健.Code日帰り重度療養管理加算)
        End If
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール22_短期老健.Code重度療養管理加算)
    End Function

    ''' <summary>
    ''' Types 21 and 24 share the 短期生活 code, and 22 and 25 share the 短期老健 code.
    ''' </summary>
    Public Function Is加減算_緊急短期入所受入加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        If intサービス種類 = 21 OrElse intサービス種類 = 24 Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール21_短期生活.Code緊急短期入所受入加算)

        ElseIf intサービス種類 = 22 OrElse intサービス種類 = 25 Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール22_短期老健.Code緊急短期入所受入加算)

        ElseIf strサービス種類 = "2A" OrElse strサービス種類 = "2B" Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code緊急短期入所受入加算)

        Else
            ' Types outside these three groups are never looked up and give False.
            Return False

        End If
    End Function

    Public Function Is加減算_療養体制維持特別加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール22_短期老健.Code療養体制維持特別加算Ⅰ)
    End Function

    Public Function Is加減算_療養体制維持特別加算Ⅱ(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール22_短期老健.Code療養体制維持特別加算Ⅱ)
    End Function

    ''' <summary>
    ''' This and the two 経口維持 members below send type 55 to the 介護医療院 code and every other type to a
    ''' single default class.
    ''' </summary>
    Public Function Is加減算_経口移行加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean

        If intサービス種類 = 55 Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code経口移行加算)
        Else
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール52_保健施設.Code経口移行加算)
        End If
    End Function

    Public Function Is加減算_経口維持加算Ⅰ(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean

        If intサービス種類 = 55 Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code経口維持加算Ⅰ)
        Else
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code経口維持加算Ⅰ)
        End If
    End Function

    Public Function Is加減算_経口維持加算Ⅱ(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean

        If intサービス種類 = 55 Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code経口維持加算Ⅱ)
        Else
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code経口維持加算Ⅱ)
        End If
    End Function

    ''' <summary>
    ''' Only type 16 uses the 通所リハ code. All other types, not just 52, use the 保健施設 code.
    ''' </summary>
    Public Function Is加減算_認知症短期集中リハ加算(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        If intサービス種類 = 16 Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール16_通所リハ.Code認知症短期集中リハ加算)
        Else
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール52_保健施設.Code認知症短期集中リハ加算)

        End If
    End Function

    Public Function [Is加減算_個別リハビリ加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール16_通所リハ.Code個別リハビリ加算)
    End Function

    Public Function [Is加減算_理学療法士体制強化加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール16_通所リハ.Code理学療法士等体制強化加算)
    End Function

    Public Function [Is加減算_認知症ケア加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール52_保健施設.Code認知症ケア加算)
    End Function

    Public Function [Is加減算_退所時指導加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール52_保健施設.Code退所時指導加算)
    End Function

    Public Function [Is加減算_老人訪問看護指示加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean

        If intサービス種類 = 55 Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code訪問看護指示加算)
        Else
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール52_保健施設.Code老人訪問看護指示加算)
        End If
    End Function

    Public Function [Is加減算_退所時情報提供加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean

        If intサービス種類 = 55 Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code退所時情報提供加算)
        Else
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール52_保健施設.Code退所時情報提供加算)
        End If
    End Function

    Public Function [Is加減算_保健施設_短期集中リハ加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール52_保健施設.Code短期集中リハ加算)
    End Function

    Public Function [Is加減算_保健施設_認知症情報提供加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール52_保健施設.Code認知症情報提供加算)
    End Function

    ''' <summary>
    ''' A facility category of 5 or more, read through fc.ToInt, selects the Ⅱ code, and anything
    ''' lower selects Ⅰ. Example: a category of 5 looks up Ⅱ, and 4 looks up Ⅰ. The room type is not
    ''' limited to conventional or unit type.
    ''' </summary>
    Public Function [Is加減算_所定疾患施設療養費](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean

        Dim bln As Boolean = (5 <= fc.ToInt(cCashJigyosyo.f_Get施設区分_自社サービス種類別(intサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない), False))

        ' IIf returns Object, so CStr turns the chosen constant back into the String that the
        ' helper expects.
        Return is加減算_オプション行Sub(iプランまたは実績, i日付,
                                        CStr(IIf(bln, cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅱ,
                                                cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅰ)))

    End Function

    ''' <summary>
    ''' Type 55 and the 2A/2B short stays have their own codes. The category rule applies only to
    ''' the remaining types.
    ''' </summary>
    Public Function [Is加減算_緊急時治療管理加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        If intサービス種類 = 55 Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code緊急時治療管理)
        ElseIf strサービス種類 = "2A" OrElse strサービス種類 = "2B" Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code緊急時治療管理)
        Else
            ' Same threshold as 所定疾患施設療養費: a category of 5 or more selects code ２, otherwise code
            ' １.
            Dim bln As Boolean = (5 <= fc.ToInt(cCashJigyosyo.f_Get施設区分_自社サービス種類別(intサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない), False))

            Return is加減算_オプション行Sub(iプランまたは実績, i日付,
                                            CStr(IIf(bln, cV4_月間スケジュール52_保健施設.Code緊急時治療管理２,
                                                    cV4_月間スケジュール52_保健施設.Code緊急時治療管理１)))

        End If
    End Function
    ''' <summary>
    ''' A staffing category exactly equal to 2 selects the ２２ code, and any other value, 3 included,
    ''' selects ２１. Is加減算_ターミナルケア加算3 applies the same rule to the ３２ and ３１ codes.
    ''' </summary>
    Public Function [Is加減算_ターミナルケア加算2](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean

        Dim bln As Boolean = (2 = fc.ToInt(cCashJigyosyo.f_Get人員区分_自社サービス種類別(intサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない), False))

        Return is加減算_オプション行Sub(iプランまたは実績, i日付,
                                        CStr(IIf(bln, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２２,
                                                cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２１)))
    End Function

    Public Function [Is加減算_ターミナルケア加算3](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean

        Dim bln As Boolean = (2 = fc.ToInt(cCashJigyosyo.f_Get人員区分_自社サービス種類別(intサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない), False))

        Return is加減算_オプション行Sub(iプランまたは実績, i日付,
                                        CStr(IIf(bln, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３２,
                                                cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３１)))
    End Function

    ''' <summary>
    ''' Only the 特養版 type, 52 and 55 are looked up, each with its own class's code.
    ''' </summary>
    Public Function [Is加減算_退所前連携加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean

        Dim b As Boolean

        If intサービス種類 = FCLib.fc.特養版_サービス種類 Then
            b = Is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code退所前連携加算)
        ElseIf intサービス種類 = 52 Then
            b = Is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール52_保健施設.Code退所前連携加算)
        ElseIf intサービス種類 = 55 Then
            b = Is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code退所前連携加算)
        Else
        End If

        ' For any other service type, b keeps its default value of False.
        Return b

    End Function

    ''' <summary>
    ''' Type 55 is tested before the 2A/2B short stays. Every other type falls back to the 福祉施設
    ''' code.
    ''' </summary>
    Public Function [Is加減算_認知症専門ケア加算1](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        If intサービス種類 = 55 Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール55_介護医療院.Code認知症専門ケア加算Ⅰ)
        ElseIf strサービス種類 = "2A" OrElse strサービス種類 = "2B" Then
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール2A_短期医療院.Code認知症専門ケア加算Ⅰ)
        Else
            Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code認知症専門ケア加算Ⅰ)

        End If
    End Function

    Public Function [Is加減算_退所前後訪問相談援助加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code退所前訪問相談援助加算)
    End Function

    Public Function [Is加減算_退所時相談援助加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code退所時相談援助加算)
    End Function


    Public Function [Is加減算_準ユニットケア加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code準ユニットケア加算)
    End Function

    ''' <summary>
    ''' The two numbered members check the 福祉施設 Ⅰ１ and Ⅰ２ codes. The unnumbered one checks the 保健施設
    ''' code instead, with no service-type check in any of the three.
    ''' </summary>
    Public Function [Is加減算_夜勤職員配置加算1](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code夜勤職員配置加算Ⅰ１)
    End Function
    Public Function [Is加減算_夜勤職員配置加算2](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール51_福祉施設.Code夜勤職員配置加算Ⅰ２)
    End Function
    Public Function [Is加減算_夜勤職員配置加算](ByVal iプランまたは実績 As FCLib.en.プランまたは実績, Optional ByVal i日付 As Integer = 0) As Boolean
        Return is加減算_オプション行Sub(iプランまたは実績, i日付, cV4_月間スケジュール52_保健施設.Code夜勤職員配置加算)
    End Function

End Class
