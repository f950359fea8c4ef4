' Holds per-establishment detail settings for residential and short-stay care services as public
' strings, and provides shared getters that pick one of them by service type code. Each plain
' getter turns the code into a string, fetches an establishment from mCashManager when none is
' passed, and maps the code through a Select Case to one field, returning a default for codes it
' does not list. Each 実績事象優先 variant takes a target year-month and returns what the matching plain
' getter gives for the same type and establishment. Get継続支援加算Andサービス提供体制強化加算Enabled combines two
' such lookups into a pair of flags, choosing the service type from the fc and m認証 settings.
Imports FCLib

Partial Public Class cCashJigyosyo
    

    ''' <summary>
    ''' Short-stay fields for service type "21"; the getters below read them through their Select
    ''' Case, never directly by code number.
    ''' </summary>
    Public 詳細_短期生活_ユニットケア体制 As String
    Public 詳細_短期生活_送迎体制 As String
    Public 詳細_短期生活_療養食加算 As String

    ''' <summary>
    ''' Fields for type "22". The first 療養体制維持特別加算 field has no numeral but is the one
    ''' f_Get療養体制維持特別加算Ⅰ returns, while the Ⅱ field feeds f_Get療養体制維持特別加算Ⅱ.
    ''' </summary>
    Public 詳細_短期老健_ユニットケア体制 As String
    Public 詳細_短期老健_送迎体制 As String
    Public 詳細_短期老健_療養体制維持特別加算 As String
    Public 詳細_短期老健_療養体制維持特別加算Ⅱ As String
    Public 詳細_短期老健_療養食加算 As String

    ''' <summary>
    ''' Type "32" fields. 看取り介護加算 here is what f_Getターミナルケア体制 returns for this type, so a rename
    ''' must be matched in that getter.
    ''' </summary>
    Public 詳細_認知共同_看取り介護加算 As String
    Public 詳細_認知共同_身体拘束廃止取組の有無 As String

    ''' <summary>
    ''' Type "33" fields, read by f_Getターミナルケア体制 and f_Get身体拘束廃止取組の有無.
    ''' </summary>
    Public 詳細_特定施設_看取り介護加算 As String
    Public 詳細_特定施設_身体拘束廃止取組の有無 As String

    ''' <summary>
    ''' Type "24" fields, mirroring the type "21" set one for one.
    ''' </summary>
    Public 詳細_介護予防短期生活_ユニットケア体制 As String
    Public 詳細_介護予防短期生活_送迎体制 As String
    Public 詳細_介護予防短期生活_療養食加算 As String

    ''' <summary>
    ''' Type "25" fields, mirroring the type "22" set including both 療養体制維持特別加算 variants.
    ''' </summary>
    Public 詳細_介護予防短期老健_ユニットケア体制 As String
    Public 詳細_介護予防短期老健_送迎体制 As String
    Public 詳細_介護予防短期老健_療養体制維持特別加算 As String
    Public 詳細_介護予防短期老健_療養体制維持特別加算Ⅱ As String
    Public 詳細_介護予防短期老健_療養食加算 As String

    ''' <summary>
    ''' Type "37" has only this one field, read by f_Get身体拘束廃止取組の有無.
    ''' </summary>
    Public 詳細_介護予防認知共同_身体拘束廃止取組の有無 As String

    ''' <summary>
    ''' Type "35" has only this one field, read by f_Get身体拘束廃止取組の有無.
    ''' </summary>
    Public 詳細_介護予防特定施設_身体拘束廃止取組の有無 As String

    ''' <summary>
    ''' Type "36" fields. Its 看取り介護加算 is returned by f_Getターミナルケア体制.
    ''' </summary>
    Public 詳細_地域密着型特定施設_看取り介護加算 As String
    Public 詳細_地域密着型特定施設_身体拘束廃止取組の有無 As String

    ''' <summary>
    ''' Type "51" fields. 精神科医師定期的療養指導 and 看取り介護体制 are named differently from their type "54"
    ''' counterparts but are served by the same getters, f_Get精神科医師定期診療 and f_Getターミナルケア体制.
    ''' </summary>
    Public 詳細_福祉施設_ユニットケア体制 As String
    Public 詳細_福祉施設_準ユニットケア体制 As String
    Public 詳細_福祉施設_常勤専従医師配置 As String
    Public 詳細_福祉施設_精神科医師定期的療養指導 As String
    Public 詳細_福祉施設_障害者生活支援体制 As String
    Public 詳細_福祉施設_栄養マネジメント体制 As String
    Public 詳細_福祉施設_療養食加算 As String
    Public 詳細_福祉施設_身体拘束廃止取組の有無 As String
    Public 詳細_福祉施設_看取り介護体制 As String
    Public 詳細_福祉施設_日常生活継続支援加算 As String

    ''' <summary>
    ''' Type "54" fields, the counterpart of the type "51" set. Every getter that lists "51" also
    ''' lists "54".
    ''' </summary>
    Public 詳細_小規模特養_ユニットケア体制 As String
    Public 詳細_小規模特養_準ユニットケア体制 As String
    Public 詳細_小規模特養_常勤専従医師配置 As String
    Public 詳細_小規模特養_精神科医師定期診療 As String
    Public 詳細_小規模特養_障害者生活支援体制 As String
    Public 詳細_小規模特養_身体拘束廃止取組の有無 As String
    Public 詳細_小規模特養_看取り介護体制 As String
    Public 詳細_小規模特養_栄養マネジメント体制 As String
    Public 詳細_小規模特養_療養食加算 As String
    Public 詳細_小規模特養_日常生活継続支援加算 As String

    ''' <summary>
    ''' Type "52" fields. ターミナルケア体制 is what f_Getターミナルケア体制 returns for this type.
    ''' </summary>
    Public 詳細_保健施設_ユニットケア体制 As String
    Public 詳細_保健施設_栄養マネジメント体制 As String
    Public 詳細_保健施設_身体拘束廃止取組の有無 As String
    Public 詳細_保健施設_療養体制維持特別加算 As String
    Public 詳細_保健施設_療養体制維持特別加算Ⅱ As String
    Public 詳細_保健施設_療養食加算 As String
    Public 詳細_保健施設_ターミナルケア体制 As String

    ''' <summary>
    ''' Type "2A" fields, read by the ユニットケア体制, 送迎体制 and 療養食加算 getters.
    ''' </summary>
    Public 詳細_短期医療院_ユニットケア体制 As String
    Public 詳細_短期医療院_送迎体制 As String
    Public 詳細_短期医療院_療養食加算 As String

    ''' <summary>
    ''' Type "2B" fields, mirroring the type "2A" set.
    ''' </summary>
    Public 詳細_介護予防短期医療院_ユニットケア体制 As String
    Public 詳細_介護予防短期医療院_送迎体制 As String
    Public 詳細_介護予防短期医療院_療養食加算 As String


    ''' <summary>
    ''' Type "55" fields, read by the ユニットケア, 身体拘束, 栄養マネジメント and 療養食加算 getters.
    ''' </summary>
    Public 詳細_介護医療院_ユニットケア体制 As String
    Public 詳細_介護医療院_身体拘束廃止取組の有無 As String
    Public 詳細_介護医療院_栄養マネジメント体制 As String
    Public 詳細_介護医療院_療養食加算 As String

#Region "Get,Set"


    ''' <summary>
    ''' Returns the 準ユニットケア体制 setting. Only "51" and "54" are mapped, so any other code gives "".
    ''' The same shape is used by every plain getter in this file.
    ''' </summary>
    Public Shared Function f_Get準ユニットケア体制(iサービス種類 As Object, Optional jjV2 As cCashJigyosyo = Nothing) As String
        ' IIf yields "" for Nothing, and ToString turns any other argument into text. An Integer
        ' 51 therefore becomes "51" and matches the string Case labels below.
        Dim sサービス種類 As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString()
        ' With no establishment passed, the company's own establishment key for this service type
        ' is resolved and then loaded. If that load gives Nothing, a matching Case below throws
        ' NullReferenceException.
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(sサービス種類))
        End If

        ' Starts as "" so that unmapped codes, including an empty code, return an empty string.
        Dim Ret As String = ""
        Select Case sサービス種類
            Case "51" ''福祉施設
                Ret = jjV2.詳細_福祉施設_準ユニットケア体制
            Case "54" ''小規模特養
                Ret = jjV2.詳細_小規模特養_準ユニットケア体制
        End Select
        Return Ret
    End Function


    ''' <summary>
    ''' 値取得
    ''' </summary>
    Public Shared Function f_Get実績事象優先_ターミナルケア体制(
                            iサービス種類 As Object,
                            i対象年月 As Integer, Optional jjV2 As cCashJigyosyo = Nothing
    ) As String
        ' BBS starts empty, so the result comes from the plain getter called with the same type
        ' and establishment.
        Dim BBS As String = ""
        Dim Ret As String = ""

        If "" = BBS Then
            ' jjV2 is passed through as given. When it is Nothing, the plain getter does the
            ' establishment lookup itself.
            Ret = f_Getターミナルケア体制(iサービス種類, jjV2)
        End If

        Return Ret
    End Function

    ''' <summary>
    ''' Returns the terminal or end-of-life care setting, taken from a differently named field per
    ''' type. For example, "32" reads 看取り介護加算 and "52" reads ターミナルケア体制.
    ''' </summary>
    Public Shared Function f_Getターミナルケア体制(iサービス種類 As Object, Optional jjV2 As cCashJigyosyo = Nothing) As String
        Dim sサービス種類 As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString()
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(sサービス種類))
        End If

        ' Codes other than the six listed return "".
        Dim Ret As String = ""
        Select Case sサービス種類
            Case "32"  ''認知共同
                Ret = jjV2.詳細_認知共同_看取り介護加算
            Case "36"  ''地域密着型特定施設
                Ret = jjV2.詳細_地域密着型特定施設_看取り介護加算
            Case "33"  ''特定施設
                Ret = jjV2.詳細_特定施設_看取り介護加算
            Case "51"  ''福祉施設
                Ret = jjV2.詳細_福祉施設_看取り介護体制
            Case "54"  ''小規模特養
                Ret = jjV2.詳細_小規模特養_看取り介護体制
            Case "52"  ''保健施設
                Ret = jjV2.詳細_保健施設_ターミナルケア体制
        End Select

        Return Ret
    End Function

    ''' <summary>
    ''' 値取得
    ''' </summary>
    Public Shared Function f_Get実績事象優先_日常生活継続支援加算(
                            iサービス種類 As Object,
                            i対象年月 As Integer, Optional jjV2 As cCashJigyosyo = Nothing
    ) As String
        ' Same hand-off as the other 実績事象優先 wrappers: the result equals f_Get日常生活継続支援加算 for these
        ' arguments.
        Dim BBS As String = ""
        Dim Ret As String = ""

        If "" = BBS Then
            Ret = f_Get日常生活継続支援加算(iサービス種類, jjV2)
        End If

        Return Ret
    End Function

    ''' <summary>
    ''' Returns 日常生活継続支援加算 only for "51" and "54". Get継続支援加算Andサービス提供体制強化加算Enabled relies on this
    ''' for its first flag.
    ''' </summary>
    Public Shared Function f_Get日常生活継続支援加算(iサービス種類 As Object, Optional jjV2 As cCashJigyosyo = Nothing) As String
        Dim sサービス種類 As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString()
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(sサービス種類))
        End If

        Dim Ret As String = ""
        Select Case sサービス種類
            Case "51" ''福祉施設
                Ret = jjV2.詳細_福祉施設_日常生活継続支援加算
            Case "54" ''小規模特養
                Ret = jjV2.詳細_小規模特養_日常生活継続支援加算
        End Select
        Return Ret
    End Function

    ''' <summary>
    ''' 特養の日常生活継続支援加算及び地域密着の特定施設の入居継続支援加算のI・　IIが選択されていればEnabled=true
    ''' </summary>
    Public Shared Function Get継続支援加算Andサービス提供体制強化加算Enabled() As Boolean()
        ' Ret(1) declares two elements, indices 0 and 1, both False until set. Index 0 holds the
        ' continuing-support flag and index 1 holds the service-provision-strengthening flag.
        Dim Ret(1) As Boolean
        Dim iサービス As Integer
        ' This establishment is used only for the first flag. The second flag loads its own
        ' establishment further down.
        Dim j As cCashJigyosyo = mCashManager.f_Get入所_自社事業所情報()
        ' fc.Is特養版 selects the type. Here 特養版_サービス種類 51 keeps 51 and any other value gives 54.
        ' Otherwise m認証 picks 36 or 33.
        If fc.Is特養版 Then
            If fc.特養版_サービス種類 = 51 Then
                iサービス = 51
            Else
                iサービス = 54
            End If
            ' The Integer 51 or 54 is passed as Object and becomes "51" or "54" inside the getter.
            ' The flag is True when fc.ToInt of the stored setting is 2 or more.
            Ret(0) = fc.ToInt(f_Get日常生活継続支援加算(iサービス, j), False) >= 2
        Else
            If m認証.Is認証_生活介護版_地域密着型特定施設 Then
                iサービス = 36
            Else
                iサービス = 33
            End If
            ' Uses f_Get特定施設_入居継続支援加算 with the same threshold of 2.
            Ret(0) = fc.ToInt(f_Get特定施設_入居継続支援加算(iサービス, j), False) >= 2
        End If
        If iサービス > 0 Then
            Ret(1) = False
            ' The key is looked up for the same iサービス. An empty key skips the load, so Ret(1)
            ' stays False.
            Dim c As String = mCashManager.認証適用後のサービス種類別自社FK_事業所List(iサービス)
            If c <> "" Then
                Dim JigyoInfo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(c)
                ' As with Ret(0), the flag is True only when fc.ToInt of the returned value is at
                ' least 2.
                If fc.ToInt(f_Getサービス提供体制加算(iサービス, JigyoInfo), False) >= 2 Then
                    Ret(1) = True
                End If
            End If
        End If
        Return Ret
    End Function

    ''' <summary>
    ''' 値取得
    ''' </summary>
    Public Shared Function f_Get実績事象優先_常勤専従医師配置(
                            iサービス種類 As Object,
                            i対象年月 As Integer, Optional jjV2 As cCashJigyosyo = Nothing
    ) As String
        ' Hands off to f_Get常勤専従医師配置 with the same type and establishment.
        Dim BBS As String = ""
        Dim Ret As String = ""

        If "" = BBS Then
            Ret = f_Get常勤専従医師配置(iサービス種類, jjV2)
        End If

        Return Ret
    End Function


    ''' <summary>
    ''' Returns 常勤専従医師配置 for "51" or "54", and "" for any other code.
    ''' </summary>
    Public Shared Function f_Get常勤専従医師配置(iサービス種類 As Object, Optional jjV2 As cCashJigyosyo = Nothing) As String
        Dim sサービス種類 As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString()
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(sサービス種類))
        End If

        Dim Ret As String = ""
        Select Case sサービス種類
            Case "51" ''福祉施設
                Ret = jjV2.詳細_福祉施設_常勤専従医師配置
            Case "54" ''小規模特養
                Ret = jjV2.詳細_小規模特養_常勤専従医師配置
        End Select
        Return Ret
    End Function

    ''' <summary>
    ''' 値取得
    ''' </summary>
    Public Shared Function f_Get実績事象優先_精神科医師定期診療(
                            iサービス種類 As Object,
                            i対象年月 As Integer, Optional jjV2 As cCashJigyosyo = Nothing
    ) As String
        ' Hands off to f_Get精神科医師定期診療 with the same type and establishment.
        Dim BBS As String = ""
        Dim Ret As String = ""

        If "" = BBS Then
            Ret = f_Get精神科医師定期診療(iサービス種類, jjV2)
        End If

        Return Ret
    End Function

    ''' <summary>
    ''' For "51" this reads the 精神科医師定期的療養指導 field, and for "54" the 精神科医師定期診療 field. Other codes
    ''' give "".
    ''' </summary>
    Public Shared Function f_Get精神科医師定期診療(iサービス種類 As Object, Optional jjV2 As cCashJigyosyo = Nothing) As String
        Dim sサービス種類 As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString()
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(sサービス種類))
        End If

        Dim Ret As String = ""
        Select Case sサービス種類
            Case "51" ''福祉施設
                Ret = jjV2.詳細_福祉施設_精神科医師定期的療養指導
            Case "54" ''小規模特養
                Ret = jjV2.詳細_小規模特養_精神科医師定期診療
        End Select
        Return Ret
    End Function


    ''' <summary>
    ''' 値取得
    ''' </summary>
    Public Shared Function f_Get実績事象優先_障害者生活支援体制(
                            iサービス種類 As Object,
                            i対象年月 As Integer, Optional jjV2 As cCashJigyosyo = Nothing
    ) As String
        ' Hands off to f_Get障害者生活支援体制 with the same type and establishment.
        Dim BBS As String = ""
        Dim Ret As String = ""

        If "" = BBS Then
            Ret = f_Get障害者生活支援体制(iサービス種類, jjV2)
        End If

        Return Ret
    End Function

    ''' <summary>
    ''' Returns 障害者生活支援体制 for "51" or "54", and "" for any other code.
    ''' </summary>
    Public Shared Function f_Get障害者生活支援体制(iサービス種類 As Object, Optional jjV2 As cCashJigyosyo = Nothing) As String
        Dim sサービス種類 As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString()
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(sサービス種類))
        End If

        Dim Ret As String = ""
        Select Case sサービス種類
            Case "51" ''福祉施設
                Ret = jjV2.詳細_福祉施設_障害者生活支援体制
            Case "54" ''小規模特養
                Ret = jjV2.詳細_小規模特養_障害者生活支援体制
        End Select
        Return Ret
    End Function

    ''' <summary>
    ''' 値取得
    ''' </summary>
    Public Shared Function f_Get実績事象優先_送迎体制(
                            iサービス種類 As Object,
                            i対象年月 As Integer, Optional jjV2 As cCashJigyosyo = Nothing
    ) As String
        ' Hands off to f_Get送迎体制 with the same type and establishment.
        Dim BBS As String = ""
        Dim Ret As String = ""

        If "" = BBS Then
            Ret = f_Get送迎体制(iサービス種類, jjV2)
        End If

        Return Ret
    End Function

    ''' <summary>
    ''' Covers only the six short-stay codes "21", "24", "22", "25", "2A" and "2B". Residential
    ''' types such as "51" get "".
    ''' </summary>
    Public Shared Function f_Get送迎体制(iサービス種類 As Object, Optional jjV2 As cCashJigyosyo = Nothing) As String
        Dim sサービス種類 As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString()
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(sサービス種類))
        End If

        Dim Ret As String = ""
        Select Case sサービス種類
            Case "21" ''短期生活
                Ret = jjV2.詳細_短期生活_送迎体制
            Case "24" ''介護予防短期生活
                Ret = jjV2.詳細_介護予防短期生活_送迎体制
            Case "22" ''短期老健
                Ret = jjV2.詳細_短期老健_送迎体制
            Case "25" ''介護予防短期老健
                Ret = jjV2.詳細_介護予防短期老健_送迎体制
            Case "2A" ''短期医療院
                Ret = jjV2.詳細_短期医療院_送迎体制
            Case "2B" ''介護予防短期医療院
                Ret = jjV2.詳細_介護予防短期医療院_送迎体制
        End Select
        Return Ret
    End Function

    ''' <summary>
    ''' 値取得
    ''' </summary>
    Public Shared Function f_Get実績事象優先_療養食加算(
                            iサービス種類 As Object,
                            i対象年月 As Integer, Optional jjV2 As cCashJigyosyo = Nothing
    ) As String
        ' Hands off to f_Get療養食加算 with the same type and establishment.
        Dim BBS As String = ""
        Dim Ret As String = ""

        If "" = BBS Then
            Ret = f_Get療養食加算(iサービス種類, jjV2)
        End If

        Return Ret
    End Function

    ''' <summary>
    ''' Has the widest mapping in this file: all six short-stay codes plus "51", "52", "54" and
    ''' "55". Any other code returns "".
    ''' </summary>
    Public Shared Function f_Get療養食加算(iサービス種類 As Object, Optional jjV2 As cCashJigyosyo = Nothing) As String
        Dim sサービス種類 As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString()
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(sサービス種類))
        End If

        Dim Ret As String = ""
        Select Case sサービス種類
            Case "21" ''短期生活
                Ret = jjV2.詳細_短期生活_療養食加算
            Case "24" ''介護予防短期生活
                Ret = jjV2.詳細_介護予防短期生活_療養食加算
            Case "22" ''短期老健
                Ret = jjV2.詳細_短期老健_療養食加算
            Case "25" ''介護予防短期老健
                Ret = jjV2.詳細_介護予防短期老健_療養食加算
            Case "51" ''福祉施設
                Ret = jjV2.詳細_福祉施設_療養食加算
            Case "52" ''保健施設
                Ret = jjV2.詳細_保健施設_療養食加算
            Case "54" ''小規模特養
                Ret = jjV2.詳細_小規模特養_療養食加算
            Case "2A" ''短期医療院
                Ret = jjV2.詳細_短期医療院_療養食加算
            Case "2B" ''介護予防短期医療院
                Ret = jjV2.詳細_介護予防短期医療院_療養食加算
            Case "55" ''介護医療院
                Ret = jjV2.詳細_介護医療院_療養食加算
        End Select
        Return Ret
    End Function

    ''' <summary>
    ''' 値取得-栄養管理
    ''' </summary>
    Public Shared Function f_Get実績事象優先_栄養マネジメント体制(
                            iサービス種類 As Object,
                            i対象年月 As Integer, Optional jjV2 As cCashJigyosyo = Nothing
    ) As String
        ' Hands off to f_Get栄養マネジメント体制 with the same type and establishment.
        Dim BBS As String = ""
        Dim Ret As String = ""

        If "" = BBS Then
            Ret = f_Get栄養マネジメント体制(iサービス種類, jjV2)
        End If

        Return Ret
    End Function

    ''' <summary>
    ''' Returns 栄養マネジメント体制 for "51", "52", "54" and "55", and "" otherwise.
    ''' </summary>
    Public Shared Function f_Get栄養マネジメント体制(iサービス種類 As Object, Optional jjV2 As cCashJigyosyo = Nothing) As String
        Dim sサービス種類 As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString()
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(sサービス種類))
        End If

        Dim Ret As String = ""
        Select Case sサービス種類
            Case "51" ''福祉施設
                Ret = jjV2.詳細_福祉施設_栄養マネジメント体制
            Case "52" ''保健施設
                Ret = jjV2.詳細_保健施設_栄養マネジメント体制
            Case "54" ''小規模特養
                Ret = jjV2.詳細_小規模特養_栄養マネジメント体制
            Case "55" ''介護医療院
                Ret = jjV2.詳細_介護医療院_栄養マネジメント体制
        End Select
        Return Ret
    End Function

    ''' <summary>
    ''' 値取得
    ''' </summary>
    Public Shared Function f_Get実績事象優先_身体拘束廃止取組の有無(
                            iサービス種類 As Object,
                            i対象年月 As Integer, Optional jjV2 As cCashJigyosyo = Nothing
    ) As String
        ' Hands off to f_Get身体拘束廃止取組の有無 with the same type and establishment.
        Dim BBS As String = ""
        Dim Ret As String = ""

        If "" = BBS Then
            Ret = f_Get身体拘束廃止取組の有無(iサービス種類, jjV2)
        End If

        Return Ret
    End Function

    ''' <summary>
    ''' Maps nine types, including the preventive variants "37" and "35".
    ''' </summary>
    Public Shared Function f_Get身体拘束廃止取組の有無(iサービス種類 As Object, Optional jjV2 As cCashJigyosyo = Nothing) As String
        Dim sサービス種類 As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString()
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(sサービス種類))
        End If

        ' Unlike the other getters, the default is "2.あり", not "". A code outside the nine listed,
        ' such as "21", returns "2.あり", while a listed code returns the stored field even if that
        ' field is empty.
        Dim Ret As String = "2.あり"
        Select Case sサービス種類
            Case "51" ''福祉施設
                Ret = jjV2.詳細_福祉施設_身体拘束廃止取組の有無
            Case "52" ''保健施設
                Ret = jjV2.詳細_保健施設_身体拘束廃止取組の有無
            Case "54" ''小規模特養
                Ret = jjV2.詳細_小規模特養_身体拘束廃止取組の有無
            Case "55" ''介護医療院
                Ret = jjV2.詳細_介護医療院_身体拘束廃止取組の有無
            Case "32" ''認知共同
                Ret = jjV2.詳細_認知共同_身体拘束廃止取組の有無
            Case "37" ''介護予防認知共同
                Ret = jjV2.詳細_介護予防認知共同_身体拘束廃止取組の有無
            Case "33" ''特定施設
                Ret = jjV2.詳細_特定施設_身体拘束廃止取組の有無
            Case "35" ''介護予防特定施設
                Ret = jjV2.詳細_介護予防特定施設_身体拘束廃止取組の有無
            Case "36" ''地域密着型 特定施設
                Ret = jjV2.詳細_地域密着型特定施設_身体拘束廃止取組の有無
        End Select
        Return Ret
    End Function

    ''' <summary>
    ''' 値取得
    ''' </summary>
    Public Shared Function f_Get実績事象優先_療養体制維持特別加算Ⅰ(
                            iサービス種類 As Object,
                            i対象年月 As Integer, Optional jjV2 As cCashJigyosyo = Nothing
    ) As String
        ' Hands off to f_Get療養体制維持特別加算Ⅰ with the same type and establishment.
        Dim BBS As String = ""
        Dim Ret As String = ""

        If "" = BBS Then
            Ret = f_Get療養体制維持特別加算Ⅰ(iサービス種類, jjV2)
        End If

        Return Ret
    End Function

    ''' <summary>
    ''' Returns the unnumbered 療養体制維持特別加算 field for "22", "25" or "52", and "" otherwise.
    ''' </summary>
    Public Shared Function f_Get療養体制維持特別加算Ⅰ(iサービス種類 As Object, Optional jjV2 As cCashJigyosyo = Nothing) As String
        Dim sサービス種類 As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString()
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(sサービス種類))
        End If

        Dim Ret As String = ""
        Select Case sサービス種類
            Case "22" ''短期老健
                Ret = jjV2.詳細_短期老健_療養体制維持特別加算
            Case "25" ''介護予防短期老健
                Ret = jjV2.詳細_介護予防短期老健_療養体制維持特別加算
            Case "52" ''保健施設
                Ret = jjV2.詳細_保健施設_療養体制維持特別加算
        End Select
        Return Ret
    End Function


    ''' <summary>
    ''' 値取得
    ''' </summary>
    Public Shared Function f_Get実績事象優先_療養体制維持特別加算Ⅱ(
                            iサービス種類 As Object,
                            i対象年月 As Integer, Optional jjV2 As cCashJigyosyo = Nothing
    ) As String
        ' Hands off to f_Get療養体制維持特別加算Ⅱ with the same type and establishment.
        Dim BBS As String = ""
        Dim Ret As String = ""

        If "" = BBS Then
            Ret = f_Get療養体制維持特別加算Ⅱ(iサービス種類, jjV2)
        End If

        Return Ret
    End Function

    ''' <summary>
    ''' Returns the Ⅱ field for the same three codes as the Ⅰ getter, and "" otherwise.
    ''' </summary>
    Public Shared Function f_Get療養体制維持特別加算Ⅱ(iサービス種類 As Object, Optional jjV2 As cCashJigyosyo = Nothing) As String
        Dim sサービス種類 As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString()
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(sサービス種類))
        End If

        Dim Ret As String = ""
        Select Case sサービス種類
            Case "22" ''短期老健
                Ret = jjV2.詳細_短期老健_療養体制維持特別加算Ⅱ
            Case "25" ''介護予防短期老健
                Ret = jjV2.詳細_介護予防短期老健_療養体制維持特別加算Ⅱ
            Case "52" ''保健施設
                Ret = jjV2.詳細_保健施設_療養体制維持特別加算Ⅱ
        End Select
        Return Ret
    End Function


    ''' <summary>
    ''' 値取得
    ''' </summary>
    Public Shared Function f_Get実績事象優先_ユニットケア体制未整備(
                            iサービス種類 As Object,
                            i対象年月 As Integer, Optional jjV2 As cCashJigyosyo = Nothing
    ) As String
        ' Hands off to f_Getユニットケア体制未整備 with the same type and establishment.
        Dim BBS As String = ""
        Dim Ret As String = ""

        If "" = BBS Then
            Ret = f_Getユニットケア体制未整備(iサービス種類, jjV2)
        End If

        Return Ret
    End Function

    ''' <summary>
    ''' Returns the ユニットケア体制 field for ten codes: "51", "54", "52", the six short-stay codes and
    ''' "55". Any other code gives "".
    ''' </summary>
    Public Shared Function f_Getユニットケア体制未整備(iサービス種類 As Object, Optional jjV2 As cCashJigyosyo = Nothing) As String
        Dim sサービス種類 As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString()
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(sサービス種類))
        End If

        Dim Ret As String = ""
        Select Case sサービス種類
            Case "51"   ''福祉施設
                Ret = jjV2.詳細_福祉施設_ユニットケア体制
            Case "54"   ''小規模特養
                Ret = jjV2.詳細_小規模特養_ユニットケア体制
            Case "52"   ''保健施設
                Ret = jjV2.詳細_保健施設_ユニットケア体制
            Case "21"   ''短期生活
                Ret = jjV2.詳細_短期生活_ユニットケア体制
            Case "24"   ''介護予防短期生活
                Ret = jjV2.詳細_介護予防短期生活_ユニットケア体制
            Case "22"   ''短期老健
                Ret = jjV2.詳細_短期老健_ユニットケア体制
            Case "25"   ''介護予防短期老健
                Ret = jjV2.詳細_介護予防短期老健_ユニットケア体制
            Case "2A"   ''短期医療院
                Ret = jjV2.詳細_短期医療院_ユニットケア体制
            Case "2B"   ''介護予防短期医療院
                Ret = jjV2.詳細_介護予防短期医療院_ユニットケア体制
            Case "55"   ''介護医療院
                Ret = jjV2.詳細_介護医療院_ユニットケア体制
        End Select
        Return Ret
    End Function

    ''' <summary>
    ''' 値取得
    ''' </summary>
    Public Shared Function f_Get実績事象優先_夜勤減(iサービス種類 As Object, i対象年月 As Integer, Optional jjV2 As cCashJigyosyo = Nothing) As String
        ' Follows the same pattern as the other wrappers, returning what f_Get夜勤減 gives for the
        ' same type and establishment.
        Dim BBS As String = ""
        Dim Ret As String = ""

        If "" = BBS Then
            Ret = f_Get夜勤減(iサービス種類, jjV2)
        End If

        Return Ret
    End Function


#End Region
End Class
