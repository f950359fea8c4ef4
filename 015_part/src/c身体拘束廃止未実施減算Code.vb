' Builds the Japanese display name of the 身体拘束廃止未実施減算 reduction for a service type, then looks up
' the matching service code by that name. getCode chooses a naming rule by service type, using
' either a per-type helper or inline literals. Each rule combines a facility or staffing prefix,
' the name constant and a numeral suffix, and always ends with the last character of the
' care-level string. The finished name and the master dictionary for the service type go to
' ServiceCodeManager.FindサービスコードFromサービス名称, and wCode is returned after that call. The class holds
' no state of its own; each result depends only on the arguments, the cache manager and the master
' data.
Imports FCLib

Public Class c身体拘束廃止未実施減算Code
    ''' <summary>
    ''' The four helper methods place this constant between the prefix and the suffix; the inline
    ''' cases in getCode write their own literal names instead.
    ''' </summary>
    Public Const SHINTAI_KOSOKU_GENZAN_NAME As String = "身体拘束廃止未実施減算"

    ''' <summary>
    ''' Returns an empty string when no master list exists for the date and service type; wMeisyo is
    ''' passed straight on to the name lookup.
    ''' </summary>
    Public Shared Function getCode(ByVal iサービス種類 As Object, ByVal i居住区分 As c利用者_プロパティ.enum居住の種類, ByVal i要介護度 As String, ByVal i対象年月日 As Date, ByRef wMeisyo As String) As String
        Dim wCode As String = String.Empty
        Dim wShubetu As String = String.Empty
        Dim wPrimaryId() As String = Ver4対応_サービスコード.Get介護保険マスタList(i対象年月日, iサービス種類.ToString)
        ' The master list works only as a gate here; its contents are not read again in this
        ' method.
        If wPrimaryId Is Nothing Then Return wCode

        ' The cached office record for the service type supplies the facility-category and
        ' staffing fields that every branch below reads.
        Dim adr_II_11 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(iサービス種類.ToString))
        Dim kasanName As String = String.Empty

        ' Service types not listed here leave kasanName empty, so the lookup still runs, but with
        ' an empty name.
        Select Case iサービス種類.ToString
            Case "51" '#1881　追加（2021_0210）
                kasanName = get身体拘束廃止未実施減算_名称_51(adr_II_11, i居住区分, i要介護度)
            Case "54" '#1881　追加（2021_0210）
                kasanName = get身体拘束廃止未実施減算_名称_54(adr_II_11, i居住区分, i要介護度)
            Case "52" '#1881　追加（2021_0210）
                kasanName = get身体拘束廃止未実施減算_名称_52(adr_II_11, i居住区分, i要介護度)

            Case "32"
                ' Category 1 gives Ⅰ and 2 gives Ⅱ; any other value leaves no numeral. For
                ' example, category 2 with "要介護3" gives "認知症対応型身体拘束廃止未実施減算Ⅱ3".
                Select Case fc.ToInt(adr_II_11.詳細_認知共同_施設区分, False)
                    Case 1 : kasanName = "Ⅰ"
                    Case 2 : kasanName = "Ⅱ"
                End Select

                kasanName = "認知症対応型身体拘束廃止未実施減算" + kasanName + Right(i要介護度, 1)

            Case "37"
                Select Case fc.ToInt(adr_II_11.詳細_介護予防認知共同_施設区分, False)
                    Case 1 : kasanName = "Ⅰ"
                    Case 2 : kasanName = "Ⅱ"
                End Select

                kasanName = "予認知症身体拘束廃止未実施減算" + kasanName + Right(i要介護度, 1)
            Case "33"
                ' kasanName is still empty at this point for 33, 35 and 36, so each name is only
                ' the literal plus the last care-level character.
                kasanName = "特定施設身体拘束廃止未実施減算" + kasanName + Right(i要介護度, 1)
            Case "35"
                kasanName = "予防特定施設身体拘束廃止未実施減算" + kasanName + Right(i要介護度, 1)
            Case "36"
                kasanName = "地域特定施設身体拘束廃止未実施減算" + kasanName + Right(i要介護度, 1)
            Case "55" '#1881　追加（2021_0210）
                kasanName = get身体拘束廃止未実施減算_名称_55(adr_II_11, i居住区分, i要介護度)
        End Select

        ' The dictionary is keyed by the service-type string. wCode starts empty and is returned
        ' just as this call leaves it.
        Call ServiceCodeManager.FindサービスコードFromサービス名称(kasanName, 国保連サービスコード.get介護保険マスタDictionary()(Convert.ToString(iサービス種類)), wCode, wMeisyo, wShubetu)

        Return wCode
    End Function

    ''' <summary>
    ''' The prefix depends on the facility category and whether the room is traditional or unit
    ''' type. Ⅰ means a private room and Ⅱ a multi-bed room. For example, 多床室 with category 1 and
    ''' "要介護4" gives "福祉施設身体拘束廃止未実施減算Ⅱ4".
    ''' </summary>
    Private Shared Function get身体拘束廃止未実施減算_名称_51(ByVal jjv2 As cCashJigyosyo, ByVal i居住区分 As c利用者_プロパティ.enum居住の種類, ByVal i要介護度 As String) As String
        Dim kasanName As String = String.Empty

        Dim checkHantei As String = String.Empty
        Dim taisyo As String = String.Empty

        Dim wShisetuType As String = ""
        ' A category outside the values checked below leaves wShisetuType empty, so the name
        ' starts directly with the constant.
        Select Case i居住区分
            Case c利用者_プロパティ.enum居住の種類.多床室, c利用者_プロパティ.enum居住の種類.従来型個室
                If fc.ToInt(jjv2.詳細_福祉施設_施設区分, False) = 1 Then
                    wShisetuType = "福祉施設"
                ElseIf fc.ToInt(jjv2.詳細_福祉施設_施設区分, False) = 2 Then
                    wShisetuType = "経小福祉施設"
                End If
            Case c利用者_プロパティ.enum居住の種類.ユニット型個室的多床室, c利用者_プロパティ.enum居住の種類.ユニット型個室
                ' Unit-type rooms read a separate category field, whose meaningful values are 3
                ' and 4 rather than 1 and 2.
                If fc.ToInt(jjv2.詳細_福祉施設_施設区分_ユニット型, False) = 3 Then
                    wShisetuType = "ユ型福祉施設"
                ElseIf fc.ToInt(jjv2.詳細_福祉施設_施設区分_ユニット型, False) = 4 Then
                    wShisetuType = "ユ型経小福祉施設"
                End If
        End Select

        checkHantei = ""
        ' Any residence value not listed here gets no Roman numeral, only the care-level
        ' character.
        Select Case i居住区分
            Case c利用者_プロパティ.enum居住の種類.従来型個室, c利用者_プロパティ.enum居住の種類.ユニット型個室 : checkHantei = "Ⅰ"
            Case c利用者_プロパティ.enum居住の種類.多床室, c利用者_プロパティ.enum居住の種類.ユニット型個室的多床室 : checkHantei = "Ⅱ"
        End Select

        checkHantei = checkHantei + Right(i要介護度, 1)

        kasanName = wShisetuType + SHINTAI_KOSOKU_GENZAN_NAME + checkHantei

        Return kasanName
    End Function

    ''' <summary>
    ''' Same layout as type 51, but a category of 1/2 (or 3/4 for unit type) is required, and
    ''' staffing category 2 selects the 経 variants. For example, ユニット型個室 with unit category 3,
    ''' staffing 2 and "要介護5" gives "地経ユ型福祉施設身体拘束廃止未実施減算Ⅰ5".
    ''' </summary>
    Private Shared Function get身体拘束廃止未実施減算_名称_54(ByVal jjv2 As cCashJigyosyo, ByVal i居住区分 As c利用者_プロパティ.enum居住の種類, ByVal i要介護度 As String) As String
        Dim kasanName As String = String.Empty

        Dim checkHantei As String = String.Empty
        Dim taisyo As String = String.Empty

        Dim wShisetuType As String = ""
        Select Case i居住区分
            Case c利用者_プロパティ.enum居住の種類.多床室, c利用者_プロパティ.enum居住の種類.従来型個室
                Select Case fc.ToInt(jjv2.詳細_小規模特養_施設区分, False)
                    Case 1, 2
                        ' Any staffing value other than 2, including an unparsable one, falls to
                        ' the plain 地 prefix.
                        If fc.ToInt(jjv2.詳細_小規模特養_人員区分, False) = 2 Then
                            wShisetuType = "地経福祉施設"
                        Else
                            wShisetuType = "地福祉施設"
                        End If
                End Select
            Case c利用者_プロパティ.enum居住の種類.ユニット型個室的多床室, c利用者_プロパティ.enum居住の種類.ユニット型個室
                Select Case fc.ToInt(jjv2.詳細_小規模特養_施設区分_ユニット型, False)
                    Case 3, 4
                        If fc.ToInt(jjv2.詳細_小規模特養_人員区分, False) = 2 Then
                            wShisetuType = "地経ユ型福祉施設"
                        Else
                            wShisetuType = "地ユ型福祉施設"
                        End If
                End Select
        End Select

        checkHantei = ""
        Select Case i居住区分
            Case c利用者_プロパティ.enum居住の種類.従来型個室, c利用者_プロパティ.enum居住の種類.ユニット型個室 : checkHantei = "Ⅰ"
            Case c利用者_プロパティ.enum居住の種類.多床室, c利用者_プロパティ.enum居住の種類.ユニット型個室的多床室 : checkHantei = "Ⅱ"
        End Select

        checkHantei = checkHantei + Right(i要介護度, 1)

        kasanName = wShisetuType + SHINTAI_KOSOKU_GENZAN_NAME + checkHantei

        Return kasanName
    End Function

    ''' <summary>
    ''' The first character of the facility category maps to Ⅰ–Ⅳ. Only Ⅰ takes a staffing-based
    ''' lowercase numeral; the others take ⅰ for a private room and ⅱ for a multi-bed room. For
    ''' example, 多床室 with category "1" and staffing "2" for "要介護2" gives "保施身体拘束廃止未実施減算Ⅰⅳ2".
    ''' </summary>
    Private Shared Function get身体拘束廃止未実施減算_名称_52(ByVal jjv2 As cCashJigyosyo, ByVal i居住区分 As c利用者_プロパティ.enum居住の種類, ByVal i要介護度 As String) As String
        Dim kasanName As String = String.Empty

        Dim taisyo As String = String.Empty

        Select Case i居住区分
            Case c利用者_プロパティ.enum居住の種類.多床室, c利用者_プロパティ.enum居住の種類.従来型個室
                ' The inner Select repeats the outer condition, so "保施" is always added in this
                ' branch.
                Select Case i居住区分
                    Case c利用者_プロパティ.enum居住の種類.多床室, c利用者_プロパティ.enum居住の種類.従来型個室
                        kasanName += "保施"
                End Select
                ' Left takes only the first character, so longer category codes are matched by
                ' their leading digit.
                Select Case Left(jjv2.詳細_保健施設_施設区分, 1)
                    Case "1" : taisyo = "Ⅰ"
                    Case "5" : taisyo = "Ⅱ"
                    Case "7" : taisyo = "Ⅲ"
                    Case "9" : taisyo = "Ⅳ"
                End Select

                Select Case taisyo
                    Case "Ⅰ"

                        Select Case i居住区分
                            Case c利用者_プロパティ.enum居住の種類.従来型個室
                                Select Case Left(jjv2.詳細_保健施設_人員区分, 1)
                                    Case "1" : taisyo += "ⅰ"
                                    Case "2" : taisyo += "ⅱ"
                                End Select
                            Case c利用者_プロパティ.enum居住の種類.多床室
                                Select Case Left(jjv2.詳細_保健施設_人員区分, 1)
                                    Case "1" : taisyo += "ⅲ"
                                    Case "2" : taisyo += "ⅳ"
                                End Select
                        End Select
                    ' This Else also catches an unmatched category, where taisyo is still empty,
                    ' so the name carries only ⅰ or ⅱ.
                    Case Else
                        Select Case i居住区分
                            Case c利用者_プロパティ.enum居住の種類.従来型個室 : taisyo += "ⅰ"
                            Case c利用者_プロパティ.enum居住の種類.多床室 : taisyo += "ⅱ"
                        End Select
                End Select

            Case c利用者_プロパティ.enum居住の種類.ユニット型個室的多床室, c利用者_プロパティ.enum居住の種類.ユニット型個室
                Select Case i居住区分
                    Case c利用者_プロパティ.enum居住の種類.ユニット型個室的多床室, c利用者_プロパティ.enum居住の種類.ユニット型個室
                        kasanName += "ユ型保施"
                End Select
                ' Unit-type facilities use different leading codes: 2, 6, 8 and A, mapping to Ⅰ–Ⅳ.
                Select Case Left(jjv2.詳細_保健施設_施設区分_ユニット型, 1)
                    Case "2" : taisyo = "Ⅰ"
                    Case "6" : taisyo = "Ⅱ"
                    Case "8" : taisyo = "Ⅲ"
                    Case "A" : taisyo = "Ⅳ"
                End Select

                Select Case taisyo
                    Case "Ⅰ"

                        Select Case i居住区分
                            Case c利用者_プロパティ.enum居住の種類.ユニット型個室
                                Select Case Left(jjv2.詳細_保健施設_人員区分_ユニット型, 1)
                                    Case "3" : taisyo += "ⅰ"
                                    Case "4" : taisyo += "ⅱ"
                                End Select
                            Case c利用者_プロパティ.enum居住の種類.ユニット型個室的多床室
                                Select Case Left(jjv2.詳細_保健施設_人員区分_ユニット型, 1)
                                    Case "3" : taisyo += "ⅲ"
                                    Case "4" : taisyo += "ⅳ"
                                End Select
                        End Select
                    Case Else
                        Select Case i居住区分
                            Case c利用者_プロパティ.enum居住の種類.ユニット型個室 : taisyo += "ⅰ"
                            Case c利用者_プロパティ.enum居住の種類.ユニット型個室的多床室 : taisyo += "ⅱ"
                        End Select
                End Select
        End Select

        ' The care level's last character is appended in every path, even when no numeral was
        ' chosen.
        taisyo += Right(i要介護度, 1)
        kasanName = kasanName + SHINTAI_KOSOKU_GENZAN_NAME + taisyo

        Return kasanName
    End Function

    ''' <summary>
    ''' Categories 1 and 2 give Ⅰ型 or Ⅱ型 plus a staffing numeral (Ⅰ–Ⅲ, or Ⅰ–Ⅱ for unit type)
    ''' followed by ⅰ or ⅱ. Category 3 gives a 特別 prefix with only ⅰ or ⅱ. For example, 従来型個室 with
    ''' category "3", staffing "2" and "要介護1" gives "Ⅱ型特別医療院身体拘束廃止未実施減算ⅰ1".
    ''' </summary>
    Private Shared Function get身体拘束廃止未実施減算_名称_55(ByVal jjv2 As cCashJigyosyo, ByVal i居住区分 As c利用者_プロパティ.enum居住の種類, ByVal i要介護度 As String) As String
        Dim kasanName As String = String.Empty
        Dim wShubetu As String = String.Empty

        Select Case i居住区分
            Case c利用者_プロパティ.enum居住の種類.多床室, c利用者_プロパティ.enum居住の種類.従来型個室
                ' "医療院" is set first and the type prefixes are prepended to it afterwards, so the
                ' prefixes end up in front.
                kasanName += "医療院"
                '施設か混合か
                Select Case Left(jjv2.詳細_介護医療院_施設区分, 1)
                    Case "1", "2"
                        If Left(jjv2.詳細_介護医療院_施設区分, 1).Equals("1") Then
                            kasanName = "Ⅰ型" + kasanName
                        Else
                            kasanName = "Ⅱ型" + kasanName
                        End If
                        '本体か特別か
                        Select Case Left(jjv2.詳細_介護医療院_人員区分, 1)
                            Case "1"
                                wShubetu = "Ⅰ"
                            Case "2"
                                wShubetu = "Ⅱ"
                            Case "3"
                                wShubetu = "Ⅲ"
                        End Select
                        '定員
                        Select Case i居住区分
                            Case c利用者_プロパティ.enum居住の種類.従来型個室
                                wShubetu += "ⅰ"
                            Case c利用者_プロパティ.enum居住の種類.多床室
                                wShubetu += "ⅱ"
                        End Select
                    ' Here wShubetu is assigned rather than appended, so no uppercase staffing
                    ' numeral appears in the 特別 names.
                    Case "3"
                        '施設か混合か
                        Select Case Left(jjv2.詳細_介護医療院_人員区分, 1)
                            Case "1"
                                kasanName = "Ⅰ型特別" + kasanName
                            Case "2"
                                kasanName = "Ⅱ型特別" + kasanName
                        End Select
                        '定員
                        Select Case i居住区分
                            Case c利用者_プロパティ.enum居住の種類.従来型個室
                                wShubetu = "ⅰ"
                            Case c利用者_プロパティ.enum居住の種類.多床室
                                wShubetu = "ⅱ"
                        End Select
                End Select

            Case c利用者_プロパティ.enum居住の種類.ユニット型個室的多床室, c利用者_プロパティ.enum居住の種類.ユニット型個室
                kasanName += "医療院"
                Select Case Left(jjv2.詳細_介護医療院_施設区分, 1)
                    Case "1", "2"
                        If Left(jjv2.詳細_介護医療院_施設区分, 1).Equals("1") Then
                            kasanName = "ユ型Ⅰ型" + kasanName
                        Else
                            kasanName = "ユ型Ⅱ型" + kasanName
                        End If
                        '本体か特別か
                        Select Case Left(jjv2.詳細_介護医療院_人員区分_ユニット型, 1)
                            Case "1"
                                wShubetu = "Ⅰ"
                            Case "2"
                                wShubetu = "Ⅱ"
                        End Select
                        '定員
                        Select Case i居住区分
                            Case c利用者_プロパティ.enum居住の種類.ユニット型個室
                                wShubetu += "ⅰ"
                            Case c利用者_プロパティ.enum居住の種類.ユニット型個室的多床室
                                wShubetu += "ⅱ"
                        End Select
                    Case "3"
                        '施設か混合か
                        Select Case Left(jjv2.詳細_介護医療院_人員区分_ユニット型, 1)
                            Case "1"
                                kasanName = "ユ型Ⅰ型特別" + kasanName
                            Case "2"
                                kasanName = "ユ型Ⅱ型特別" + kasanName
                        End Select
                        '定員
                        Select Case i居住区分
                            Case c利用者_プロパティ.enum居住の種類.ユニット型個室
                                wShubetu = "ⅰ"
                            Case c利用者_プロパティ.enum居住の種類.ユニット型個室的多床室
                                wShubetu = "ⅱ"
                        End Select
                End Select
        End Select

        ' If the residence or category matched nothing, the name becomes just the constant plus
        ' the care-level character, and possibly with "医療院" in front.
        wShubetu += Right(i要介護度, 1)
        kasanName = kasanName + SHINTAI_KOSOKU_GENZAN_NAME + wShubetu

        Return kasanName
    End Function

End Class
