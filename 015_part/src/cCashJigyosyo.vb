' Reads per-service-kind addition and staffing settings from a facility information record
' (cCashJigyosyo) and returns them as display strings. Each getter turns the service kind into a
' string key. When the caller passes no jjV2, the getter loads the record through mCashManager,
' then picks the property for that key in a Select Case, returning an empty string for any key it
' does not list. The f_Get実績事象優先 wrappers sit in front of these getters and take an extra target
' month; only the staff-shortage wrapper consults mCashManager's actual-event data before falling
' back. The care-worker improvement addition is also relabelled for months before 201704.
Option Strict Off
Option Explicit On

Imports FCLib
Imports FCLib.fc
Imports FCLib.fc.d日付関係

Partial Public Class cCashJigyosyo

    ' 2012/10/12 ADD Start
    ''' <summary>
    ''' サービス提供体制加算文字列を返す
    ''' </summary>
    ''' <param name="iサービス種類"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function f_Getサービス提供体制加算(ByVal iサービス種類 As Object,
                                           Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        ' key holds the service kind as a string, such as "51" or "2A". Callers that already hold
        ' the facility record can pass it as jjV2, which skips the cache lookup below; the same
        ' record can then be reused across several getters.
        Dim key As String

        ' A Nothing service kind becomes the empty key, so no Case below matches and the method
        ' returns "". IIf evaluates both of its arguments, which does no harm here because neither
        ' argument has side effects.
        key = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString

        If jjV2 Is Nothing Then
            ' The record is resolved from the same key in two steps: the facility list for the
            ' service kind is fetched first, then passed to the PK lookup. This must happen before
            ' any jjV2 property is read below.
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(key))
        End If

        ' Stays empty for kinds this method does not list, such as "15" or "16", which only
        ' f_Get職員欠員 handles.
        Dim ret As String = ""

        'H15
        'サービス種類別ごとに始まる
        Select Case key
            ' Each Case copies one property of jjV2 as it is stored, with no check or conversion,
            ' so the caller receives exactly the stored text.
            Case "51"
                ret = jjV2.詳細_福祉施設_サービス提供体制強化加算

            Case "54"
                ret = jjV2.詳細_小規模特養_サービス提供体制強化加算

            Case "52"
                ret = jjV2.詳細_保健施設_サービス提供体制強化加算

            Case "21"
                ret = jjV2.詳細_短期生活_サービス提供体制強化加算

            Case "24"
                ret = jjV2.詳細_介護予防短期生活_サービス提供体制強化加算

            Case "22"
                ret = jjV2.詳細_短期老健_サービス提供体制強化加算

            Case "25"
                ret = jjV2.詳細_介護予防短期老健_サービス提供体制強化加算

            Case "32"
                ret = jjV2.詳細_認知共同_サービス提供体制強化加算

            Case "37"
                ret = jjV2.詳細_介護予防認知共同_サービス提供体制強化加算

            Case "38"
                ret = jjV2.詳細_短期痴呆共同_サービス提供体制強化加算

            Case "39"
                ret = jjV2.詳細_介護予防短期痴呆共同_サービス提供体制強化加算

            Case "33"
                ret = jjV2.詳細_特定施設_サービス提供体制強化加算

            Case "35"
                ret = jjV2.詳細_介護予防特定施設_サービス提供体制強化加算

            Case "36"
                ret = jjV2.詳細_地域密着型特定施設_サービス提供体制強化加算

            Case "27"
                ret = jjV2.詳細_短期特定施設_サービス提供体制強化加算

            Case "28"
                ret = jjV2.詳細_短期地域密着型特定施設_サービス提供体制強化加算

            Case "2A"
                ret = jjV2.詳細_短期医療院_サービス提供体制強化加算

            Case "2B"
                ret = jjV2.詳細_介護予防短期医療院_サービス提供体制強化加算

            Case "55"
                ret = jjV2.詳細_介護医療院_サービス提供体制強化加算

        End Select

        Return ret

    End Function
    ' 2012/10/12 ADD End
    ''' <summary>
    ''' 実績事象優先の職員欠員を返す
    ''' </summary>
    ''' <param name="iサービス種類">サービス種類 </param>
    ''' <param name="i対象年月">対象年月</param>
    ''' <param name="jjV2">施設版基本情報 </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function f_Get実績事象優先_職員欠員(ByVal iサービス種類 As Object,
                                       ByVal i対象年月 As Integer, _
                                       Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        ' str keeps the actual-event result only when 相当情報 comes back non-empty; otherwise it is
        ' overwritten by the facility-record value.
        Dim str As String
        Dim 相当情報 As String = ""
        str = ""
        ' The target month integer is turned into the first day of that month before the
        ' actual-event query. 相当情報 is passed in so the call can report whether a matching event
        ' exists.
        str = mCashManager.GetJissekiJisyo_Inf_15_16_72(iサービス種類, False, 西暦YM_Int2Date月初(i対象年月), 相当情報)
        ' When 相当情報 is still empty after the query, the actual-event string is discarded and the
        ' shortage setting from the facility record is used instead; otherwise the actual-event
        ' string is returned unchanged.
        If "" = 相当情報 Then
            str = f_Get職員欠員(iサービス種類, jjV2)
        End If
        Return str
    End Function
    ''' <summary>
    ''' 職員欠員を返す
    ''' </summary>
    ''' <param name="iサービス種類">サービス種類 </param>
    ''' <param name="jjV2">(省略可)施設版基本情報 </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function f_Get職員欠員(ByVal iサービス種類 As Object, _
                                         Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String

        Dim str As String
        ' Same key handling and record lookup as f_Getサービス提供体制加算: a Nothing kind yields "", and
        ' then no branch fires.
        Dim key As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString

        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(key))
        End If

        str = ""


        '通所系 開始：職員の員数に欠員が次の状態が生じた場合に加算
        Select Case key
            ' Unlike the other getters, this one also handles "15", "65", "16" and "66", each with
            ' its own shortage property.
            Case "15"
                ' Every branch applies the same rule: the stored shortage value, converted by
                ' ToInt, must be 2 or more to return "職員欠員". For example, a stored 2 or 3 gives
                ' "職員欠員", while a stored 1 or 0 leaves the result "".
                If 2 <= ToInt(jjV2.詳細_H15_通所介護_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "65"
                If 2 <= ToInt(jjV2.詳細_介護予防通所介護_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "16"
                If 2 <= ToInt(jjV2.詳細_H15_通所リハ_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "66"
                If 2 <= ToInt(jjV2.詳細_介護予防通所リハ_職員欠員, False) Then
                    str = "職員欠員"
                End If

                '施設系 開始：職員の数に欠員が生じた場合に加算
            Case "21"
                If 2 <= ToInt(jjV2.詳細_短期生活_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "24"
                If 2 <= ToInt(jjV2.詳細_介護予防短期生活_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "22"
                If 2 <= ToInt(jjV2.詳細_短期老健_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "25"
                If 2 <= ToInt(jjV2.詳細_介護予防短期老健_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "52"
                If 2 <= ToInt(jjV2.詳細_保健施設_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "51"
                If 2 <= ToInt(jjV2.詳細_福祉施設_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "54"
                If 2 <= ToInt(jjV2.詳細_小規模特養_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "32"
                If 2 <= ToInt(jjV2.詳細_認知共同_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "37"
                If 2 <= ToInt(jjV2.詳細_介護予防認知共同_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "36"
                If 2 <= ToInt(jjV2.詳細_地域密着型特定施設_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "33"
                If 2 <= ToInt(jjV2.詳細_特定施設_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "35"
                If 2 <= ToInt(jjV2.詳細_介護予防特定施設_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "38"
                If 2 <= ToInt(jjV2.詳細_短期痴呆共同_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "39"
                If 2 <= ToInt(jjV2.詳細_介護予防短期痴呆共同_職員欠員, False) Then
                    str = "職員欠員"
                End If

            Case "27"
                If 2 <= ToInt(jjV2.詳細_短期特定施設_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "28"
                If 2 <= ToInt(jjV2.詳細_短期地域密着型特定施設_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "2A"
                If 2 <= ToInt(jjV2.詳細_短期医療院_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "2B"
                If 2 <= ToInt(jjV2.詳細_介護予防短期医療院_職員欠員, False) Then
                    str = "職員欠員"
                End If
            Case "55"
                If 2 <= ToInt(jjV2.詳細_介護医療院_職員欠員, False) Then
                    str = "職員欠員"
                End If
        End Select

        ' The result is either "職員欠員" or "", so callers can test it with a plain string
        ' comparison.
        Return str
    End Function
    ''' <summary>
    ''' 施行522対応（H29.4）
    ''' </summary>
    ''' <param name="iサービス種類"></param>
    ''' <param name="i対象年月"></param>
    ''' <param name="jjV2"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function f_Get介護職員処遇改善加算From事業所情報(ByVal iサービス種類 As Object, _
                                                 ByVal i対象年月 As Integer, _
                                                 Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        ' i対象年月 is a year-month integer compared against 201704. From 201704 onward the stored
        ' label is returned as is. For an earlier month such as 201703, the label goes through
        ' convert処遇改善加算_H2903以前; for example, "3.加算Ⅳ" is returned as "3.加算Ⅲ".
        If i対象年月 >= 201704 Then
            Return f_Get介護職員処遇改善加算(iサービス種類, jjV2)
        Else
            Return convert処遇改善加算_H2903以前(f_Get介護職員処遇改善加算(iサービス種類, jjV2))
        End If
    End Function
    ''' <summary>
    ''' 施行522対応（H29.4）
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function convert処遇改善加算_H2903以前(ByVal value As String) As String
        ' Relabels by lowering each roman numeral one step while keeping the leading digit. For
        ' example, "5.加算Ⅱ" becomes "5.加算Ⅰ" and "4.加算Ⅴ" becomes "4.加算Ⅳ". Matching is exact, so a
        ' label with extra spaces or a different numeral character falls to Case Else.
        Select Case value
            ' "6.加算Ⅰ" has no earlier counterpart in this table, so it becomes an empty string, the
            ' same result as an unset setting.
            Case "6.加算Ⅰ"
                Return String.Empty
            Case "5.加算Ⅱ"
                Return "5.加算Ⅰ"
            Case "2.加算Ⅲ"
                Return "2.加算Ⅱ"
            Case "3.加算Ⅳ"
                Return "3.加算Ⅲ"
            Case "4.加算Ⅴ"
                Return "4.加算Ⅳ"
            ' Any other text passes through unchanged, including "" and labels that are not in the
            ' table.
            Case Else
                Return value
        End Select
    End Function
    ''' <summary>
    ''' 介護職員処遇改善加算を返す
    ''' </summary>
    ''' <param name="iサービス種類">サービス種類 </param>
    ''' <param name="jjV2">(省略可)施設版基本設定 </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function f_Get介護職員処遇改善加算(ByVal iサービス種類 As Object, _
                                            Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim str As String
        ' Private: outside callers reach it only through f_Get介護職員処遇改善加算From事業所情報, which applies
        ' the 201704 month rule to its result. Key handling and record lookup follow the same
        ' pattern as the public getters.
        Dim key As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString

        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(key))
        End If

        str = ""

        'サービス種類別ごとに始まる
        Select Case key

            ' Covers the same kinds as f_Getサービス提供体制加算, reading each kind's 介護職員処遇改善加算 property
            ' instead.
            Case "51"
                str = jjV2.詳細_福祉施設_介護職員処遇改善加算

            Case "54"
                str = jjV2.詳細_小規模特養_介護職員処遇改善加算

            Case "52"
                str = jjV2.詳細_保健施設_介護職員処遇改善加算

            Case "21"
                str = jjV2.詳細_短期生活_介護職員処遇改善加算

            Case "24"
                str = jjV2.詳細_介護予防短期生活_介護職員処遇改善加算

            Case "22"
                str = jjV2.詳細_短期老健_介護職員処遇改善加算

            Case "25"
                str = jjV2.詳細_介護予防短期老健_介護職員処遇改善加算

            Case "32"
                str = jjV2.詳細_認知共同_介護職員処遇改善加算

            Case "37"
                str = jjV2.詳細_介護予防認知共同_介護職員処遇改善加算

            Case "36"
                str = jjV2.詳細_地域密着型特定施設_介護職員処遇改善加算

            Case "33"
                str = jjV2.詳細_特定施設_介護職員処遇改善加算

            Case "35"
                str = jjV2.詳細_介護予防特定施設_介護職員処遇改善加算

            Case "38"
                str = jjV2.詳細_短期痴呆共同_介護職員処遇改善加算

            Case "39"
                str = jjV2.詳細_介護予防短期痴呆共同_介護職員処遇改善加算

            Case "27"
                str = jjV2.詳細_短期特定施設_介護職員処遇改善加算

            Case "28"
                str = jjV2.詳細_短期地域密着型特定施設_介護職員処遇改善加算

            Case "2A"
                str = jjV2.詳細_短期医療院_介護職員処遇改善加算

            Case "2B"
                str = jjV2.詳細_介護予防短期医療院_介護職員処遇改善加算

            Case "55"
                str = jjV2.詳細_介護医療院_介護職員処遇改善加算
        End Select

        Return str
    End Function

    ''' <summary>
    ''' 実績事象優先の若年性認知症利用者加算を返す
    ''' </summary>
    ''' <param name="iサービス種類">サービス種類 </param>
    ''' <param name="i対象年月">対象年月</param>
    ''' <param name="jjV2">施設版基本情報 </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function f_Get実績事象優先_若年性認知症利用者加算(ByVal iサービス種類 As Object,
                                               ByVal i対象年月 As Integer, _
                                               Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        ' i対象年月 is not read here. The result is whatever f_Get若年性認知症利用者加算 returns for the same
        ' service kind and jjV2.
        Dim str As String
        Dim 相当情報 As String = ""
        str = ""
        If "" = 相当情報 Then
            str = f_Get若年性認知症利用者加算(iサービス種類, jjV2)
        End If
        Return str
    End Function

    ''' <summary>
    ''' 若年性認知症利用者加算 を取得する
    ''' </summary>
    ''' <param name="iサービス種類"></param>
    ''' <param name="jjV2"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function f_Get若年性認知症利用者加算(ByVal iサービス種類 As Object, _
                                            Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String

        Dim str As String
        ' A Nothing kind becomes "", matches no Case, and so yields "". The record is loaded
        ' through mCashManager only when jjV2 is omitted.
        Dim key As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString

        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(key))
        End If

        str = ""

        'サービス種類別ごとに始まる
        Select Case key
            ' Most kinds read a 利用者受入加算 property. Kinds "33", "35", "36", "27" and "28" read the
            ' 入居者受入加算 property instead, so keep that split when adding a kind.
            Case "52"
                str = jjV2.詳細_保健施設_若年性認知症利用者受入加算
            Case "22"
                str = jjV2.詳細_短期老健_若年性認知症利用者受入加算
            Case "25"   ' 2012/10/12 ADD
                str = jjV2.詳細_介護予防短期老健_若年性認知症利用者受入加算   ' 2012/10/12 ADD
            Case "51"
                str = jjV2.詳細_福祉施設_若年性認知症利用者受入加算
            Case "21"
                str = jjV2.詳細_短期生活_若年性認知症利用者受入加算
            Case "24"    ' 2012/10/12 ADD
                str = jjV2.詳細_介護予防短期生活_若年性認知症利用者受入加算    ' 2012/10/12 ADD
            Case "54"
                str = jjV2.詳細_小規模特養_若年性認知症利用者受入加算

            ' 2012/10/12 ADD Start
            Case "32"
                str = jjV2.詳細_認知共同_若年性認知症利用者受入加算
            Case "37"
                str = jjV2.詳細_介護予防認知共同_若年性認知症利用者受入加算
            Case "38"
                str = jjV2.詳細_短期痴呆共同_若年性認知症利用者受入加算
            Case "39"
                str = jjV2.詳細_介護予防短期痴呆共同_若年性認知症利用者受入加算
            Case "33"
                ' Here and in the next two branches, and again for "27" and "28", the property
                ' name ends in 入居者受入加算 rather than 利用者受入加算.
                str = jjV2.詳細_特定施設_若年性認知症入居者受入加算
            Case "35"
                str = jjV2.詳細_介護予防特定施設_若年性認知症入居者受入加算
            Case "36"
                str = jjV2.詳細_地域密着型特定施設_若年性認知症入居者受入加算
            ' 2012/10/12 ADD End

            ' 2012/10/12 ADD Start
            Case "27"
                str = jjV2.詳細_短期特定施設_若年性認知症入居者受入加算
            Case "28"
                str = jjV2.詳細_短期地域密着型特定施設_若年性認知症入居者受入加算
            Case "2A"
                str = jjV2.詳細_短期医療院_若年性認知症利用者受入加算
            Case "2B"
                str = jjV2.詳細_介護予防短期医療院_若年性認知症利用者受入加算
            Case "55"
                str = jjV2.詳細_介護医療院_若年性認知症利用者受入加算
                ' 2012/10/12 ADD End
        End Select

        Return str
    End Function

    ''' <summary>
    ''' 実績事象優先の認知症ケア加算を返す
    ''' </summary>
    ''' <param name="iサービス種類"></param>
    ''' <param name="i対象年月"></param>
    ''' <param name="jjV2"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function f_Get実績事象優先_認知症ケア加算(ByVal iサービス種類 As Object,
                                             ByVal i対象年月 As Integer, _
                                             Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        ' i対象年月 is not read here. The result equals what f_Get認知症ケア加算 returns for the same service
        ' kind and jjV2.
        Dim str As String
        Dim 相当情報 As String = ""
        str = ""
        If "" = 相当情報 Then
            str = f_Get認知症ケア加算(iサービス種類, jjV2)
        End If
        Return str
    End Function
    ''' <summary>
    ''' 認知症ケア加算を取得する
    ''' </summary>
    ''' <param name="iサービス種類">サービス種類 </param>
    ''' <param name="jjV2">（省略可）施設版基本情報</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function f_Get認知症ケア加算(ByVal iサービス種類 As Object, _
                                            Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String

        Dim str As String
        ' Same key handling and lookup as the other getters. The record is still loaded for kinds
        ' that have no matching Case, but nothing is read from it.
        Dim key As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString

        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(key))
        End If

        str = ""

        'サービス種類別ごとに始まる
        Select Case key
            ' Only kinds "22" and "52" carry this setting; every other key returns "".
            Case "22"
                str = jjV2.詳細_短期老健_認知症ケア加算
            Case "52"
                str = jjV2.詳細_保健施設_認知症ケア加算
        End Select

        Return str
    End Function
    ''' <summary>
    ''' 実績事象優先の認知症専門ケア加算を返す
    ''' </summary>
    ''' <param name="iサービス種類"></param>
    ''' <param name="i対象年月"></param>
    ''' <param name="jjV2"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function f_Get実績事象優先_認知症専門ケア加算(ByVal iサービス種類 As Object,
                                             ByVal i対象年月 As Integer, _
                                             Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        ' i対象年月 is not read here. The result equals what f_Get認知症専門ケア加算 returns for the same
        ' service kind and jjV2.
        Dim str As String
        Dim 相当情報 As String = ""
        str = ""
        If "" = 相当情報 Then
            str = f_Get認知症専門ケア加算(iサービス種類, jjV2)
        End If
        Return str
    End Function
    ''' <summary>
    ''' 認知症専門ケア加算を取得する
    ''' </summary>
    ''' <param name="iサービス種類">サービス種類 </param>
    ''' <param name="jjV2">（省略可）施設版基本情報</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function f_Get認知症専門ケア加算(ByVal iサービス種類 As Object, _
                                        Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim str As String
        ' Same key handling and record lookup as the other getters; a Nothing kind returns "".
        Dim key As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString

        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(key))
        End If

        str = ""

        'サービス種類別ごとに始まる
        Select Case key

            ' 2012/10/15 ADD Start
            Case "32"
                str = jjV2.詳細_認知共同_認知症専門ケア加算
            Case "37"
                str = jjV2.詳細_介護予防認知共同_認知症専門ケア加算
                ' 2012/10/15 ADD End

                ' 2012/10/15 ADD Start
            Case "33"
                str = jjV2.詳細_特定施設_認知症専門ケア加算
            Case "35"
                str = jjV2.詳細_介護予防特定施設_認知症専門ケア加算
            Case "36"
                str = jjV2.詳細_地域密着型特定施設_認知症専門ケア加算
            Case "52"
                ' For kind "52" the value comes from 詳細_保健施設_認知症ケア加算体制, not from a 認知症専門ケア加算
                ' property as for the other kinds. It is also a different property from
                ' 詳細_保健施設_認知症ケア加算, which f_Get認知症ケア加算 returns for the same kind.
                str = jjV2.詳細_保健施設_認知症ケア加算体制
                ' 2012/10/15 ADD End

                ' H15 開始：
            Case "51"
                ' The kinds from here through "25" each read their own 認知症専門ケア加算 property
                ' directly.
                str = jjV2.詳細_福祉施設_認知症専門ケア加算
            Case "54"
                str = jjV2.詳細_小規模特養_認知症専門ケア加算
            Case "21"
                str = jjV2.詳細_短期生活_認知症専門ケア加算
            Case "24"
                str = jjV2.詳細_介護予防短期生活_認知症専門ケア加算
            Case "22"
                str = jjV2.詳細_短期老健_認知症専門ケア加算
            Case "25"
                str = jjV2.詳細_介護予防短期老健_認知症専門ケア加算

                ' 2012/10/15 ADD Start
            Case "2A"
                str = jjV2.詳細_短期医療院_認知症専門ケア加算
            Case "2B"
                str = jjV2.詳細_介護予防短期医療院_認知症専門ケア加算
            Case "55"
                str = jjV2.詳細_介護医療院_認知症専門ケア加算
                ' 2012/10/15 ADD End
        End Select

        ' Unlisted keys, including "" and kinds such as "15" or "27", come back as an empty
        ' string.
        Return str
    End Function

    ''' <summary>
    ''' 実績事象優先の準ユニットケア体制を返す
    ''' </summary>
    ''' <param name="iサービス種類"></param>
    ''' <param name="i対象年月"></param>
    ''' <param name="jjV2"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function f_Get実績事象優先_準ユニットケア体制(ByVal iサービス種類 As Object,
                                             ByVal i対象年月 As Integer, _
                                             Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        ' i対象年月 is not read here. The result is whatever f_Get準ユニットケア体制 returns for the same
        ' service kind and jjV2, passed through unchanged.
        Dim str As String
        Dim 相当情報 As String = ""
        str = ""
        If "" = 相当情報 Then
            str = f_Get準ユニットケア体制(iサービス種類, jjV2)
        End If
        Return str
    End Function

End Class
