' Builds national-insurance service names and codes for specified-facility care (kind 33), its
' preventive form (kind 35) and welfare facilities (kind 51). The Get_xx_ServiceCode routines put
' a name together from care level, residence, reduction and flag inputs. They then pass that name
' to FindサービスコードFromサービス名称 with the master dictionary for the kind, which fills the code, name and
' message. The Get_xx_ServiceProperty routines work the other way: they scan the dated master list
' for an exact name match and recover the inputs from marker characters in the entry. Both
' directions depend on one name layout: a base, then a level digit, then ・ suffixes.
' InitServiceCodeTable_33 copies add-on codes into shared fields of cV4_月間スケジュール33_特定施設, using
' each entry's position in the master.
Option Explicit On

Partial Module ServiceCodeManager
    'V2 2月1日 措置
    Public Sub Get_33_ServiceCode(ByVal iDate As Date, ByVal iGenzanKubun As String, ByVal iYokaigodo As String, _
                                  ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, _
                                  ByVal jjV2_詳細_特定施設_職員欠員 As String)

        '
        'この処理ブロックに関係するメンバーからのみコールバックさせる場合、Friendに、さもなくばPublicにする
        '
        'V2 2月1日 措置
        '入力情報
        '  iDate     : 提供年月日　yyyy/mm/dd　西暦
        '  iGenzanKubun: 減算区分　超過減算等
        '  iYokaigodo: 要介護度
        '
        '出力情報
        '  oMeisyo   : サービス名称
        '  oCode     : サービスコード
        '  oMsg      : エラーメッセージ　正常の場合は空欄とする
        '
        oMeisyo = ""
        oCode = ""
        oMsg = ""
        ' A 超 or 欠 already in the reduction class takes priority. Only when neither is present
        ' does a staff-shortage field value of 2 or more force 職員欠員.
        If InStr(iGenzanKubun, "超") > 0 Or InStr(iGenzanKubun, "欠") > 0 Then
        ElseIf 1 < FCLib.fc.ToInt(jjV2_詳細_特定施設_職員欠員, False) Then
            iGenzanKubun = "職員欠員"
        End If
        Dim kubun As String = "特定施設生活介護"
        ' Only the five 要介護 levels are accepted, and character 4 of the level is its full-width
        ' digit, so 要介護３ gives 特定施設生活介護３. Any other level sets the message and returns with the
        ' code and name empty.
        If iYokaigodo = "要介護１" Or iYokaigodo = "要介護２" Or _
           iYokaigodo = "要介護３" Or iYokaigodo = "要介護４" Or iYokaigodo = "要介護５" Then
            kubun &= Mid(iYokaigodo, 4, 1)
        Else
            oMsg = "要介護度が取得できません"
            Exit Sub
        End If
        ' Only a shortage adds a suffix; a 超 class leaves the name unchanged. Example: 要介護２ with a
        ' shortage field of 2 builds 特定施設生活介護２・人欠.
        If 0 < InStr(iGenzanKubun, "欠") Then
            kubun &= "・人欠"
        End If
        ' The lookup fills oCode, oMeisyo and oMsg from the kind 33 master, so the built name must
        ' match a master name exactly.
        FindサービスコードFromサービス名称(kubun, 国保連サービスコード.get介護保険マスタDictionary()("33"), oCode, oMeisyo, oMsg)
    End Sub

    ''' <summary>
    ''' Depends on the kind 33 master listing its add-ons in a fixed order, starting at the first
    ''' entry that contains 加算. Each field takes the first four characters, which are the code, of
    ''' the next entry in turn.
    ''' </summary>
    Public Sub InitServiceCodeTable_33()
        Dim cache() As String = 国保連サービスコード.get介護保険マスタDictionary()("33")
        Dim i As Integer = 0
        For i = 0 To cache.Length - 1
            If 0 < InStr(cache(i), "加算") Then
                Exit For
            End If
        Next
        ' Every assignment below uses position alone, with no name check. An entry added to or
        ' removed from this block of the master therefore shifts every later field onto a
        ' different code.
        cV4_月間スケジュール33_特定施設.Code入居継続支援加算 = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Code生活機能向上連携加算１ = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Code生活機能向上連携加算２ = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Code個別機能訓練加算 = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Code夜間看護体制加算 = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Code若年性認知症入居者受入加算 = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Code医療機関連携加算 = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Code口腔衛生管理体制加算 = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Code栄養スクリーニング加算 = Mid(cache(i), 1, 4)
        i += 1
        i += 1 '　施設系 療養食加算 特定施設にない
        cV4_月間スケジュール33_特定施設.ho = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Code看取り介護加算１ = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Code看取り介護加算２ = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Code看取り介護加算３ = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Code認知症専門ケア加算Ⅰ = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Code認知症専門ケア加算Ⅱ = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Codeサービス提供体制加算Ⅰイ = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Codeサービス提供体制加算Ⅰロ = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Codeサービス提供体制加算Ⅱ = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Codeサービス提供体制加算Ⅲ = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Code介護職員処遇改善加算Ⅰ = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Code介護職員処遇改善加算Ⅱ = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Code介護職員処遇改善加算Ⅲ = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Code介護職員処遇改善加算Ⅳ = Mid(cache(i), 1, 4)
        i += 1
        cV4_月間スケジュール33_特定施設.Code介護職員処遇改善加算Ⅴ = Mid(cache(i), 1, 4)
        i += 1
    End Sub

    ''' <summary>
    ''' Finds the master entry for the date whose name (character 12 onward) equals the given name,
    ''' and takes its first four characters as the code. When nothing matches, the outputs keep
    ''' their reset values.
    ''' </summary>
    Public Sub Get_33_ServiceProperty(ByVal iYYYYMMDD As Date, ByVal iサービス名称 As String, _
                                      ByRef oサービスコード As String, _
                                      ByRef o人欠_超過 As String, ByRef o要介護度 As String, _
                                      ByRef o機能訓練 As String)
        '入力条件
        'iYYYYMMDD:
        'iサービス名称
        '出力
        'oサービスコード:
        'o人欠_超過
        'o要介護度
        '
        oサービスコード = ""
        o人欠_超過 = ""
        o要介護度 = ""
        o機能訓練 = "1.なし" 'V3
        Dim 施設区分 As String = "特定施設生活介護"
        '
        Dim 要素 As String
        Dim m As Integer
        For Each 要素 In Ver4対応_サービスコード.Get介護保険マスタList(iYYYYMMDD, 33)
            If iサービス名称 = Mid(要素, 12) Then
                oサービスコード = Mid(要素, 1, 4)
                If InStr(要素, "人欠") > 0 Then
                    o人欠_超過 = "職員欠員"
                End If
                ' The level digit is the character just before the first ・, or the last character
                ' when there is no ・. For 特定施設生活介護３・人欠 the ・ is at position 10, so character 9
                ' gives 要介護３.
                m = InStr(iサービス名称, "・")
                If 0 = m Then
                    m = Len(iサービス名称)
                Else
                    m = m - 1
                End If
                o要介護度 = "要介護" & Mid(iサービス名称, m, 1)
                ' When that character is 経, the level is reported as 経過介護 instead.
                If InStr(o要介護度, "経") > 0 Then o要介護度 = "経過介護"
                ' 機能 anywhere in the entry sets training to 2.あり; otherwise 1.なし stays. The first
                ' match ends the scan.
                If InStr(要素, "機能") > 0 Then o機能訓練 = "2.あり"
                Exit For
            End If
        Next

    End Sub
    'V2  2月対応
    Public Sub Get_35_ServiceProperty(ByVal iYYYYMMDD As Date, ByVal iサービス名称 As String, _
                                      ByRef oサービスコード As String, _
                                      ByRef o人欠_超過 As String, ByRef o要介護度 As String, _
                                      ByRef o機能訓練 As String)
        '入力条件
        'iYYYYMMDD:
        'iサービス名称
        '出力
        'oサービスコード:
        'o人欠_超過
        'o要介護度
        '
        oサービスコード = ""
        o人欠_超過 = ""
        o要介護度 = ""
        o機能訓練 = "1.なし" 'V3
        Dim 施設区分 As String = "予防特定施設生活"
        '
        Dim 要素 As String
        Dim m As Integer
        ' Parses the same way as kind 33, with three differences: it uses the kind 35 master, a
        ' bare 欠 marks a shortage, and the digit is reported under 要支援 with no 経 case.
        For Each 要素 In Ver4対応_サービスコード.Get介護保険マスタList(iYYYYMMDD, 35)
            If iサービス名称 = Mid(要素, 12) Then
                oサービスコード = Mid(要素, 1, 4)
                If InStr(要素, "欠") > 0 Then
                    o人欠_超過 = "職員欠員"
                End If
                m = InStr(iサービス名称, "・")
                If 0 = m Then
                    m = Len(iサービス名称)
                Else
                    m = m - 1
                End If
                o要介護度 = "要支援" & Mid(iサービス名称, m, 1)
                If InStr(要素, "機能") > 0 Then o機能訓練 = "2.あり"
                Exit For
            End If
        Next

    End Sub

    Public Sub Get_35_ServiceCode(ByVal iDate As Date, ByVal iGenzanKubun As String, ByVal iYokaigodo As String, _
                                  ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, _
                                  ByVal jjV2_詳細_介護予防特定施設_職員欠員 As String)
        'V2-> V2 2月1日
        '入力情報
        '  iDate     : 提供年月日　yyyy/mm/dd　西暦
        '  iGenzanKubun: 減算区分　超過減算等
        '  iYokaigodo: 要介護度
        '
        '出力情報
        '  oMeisyo   : サービス名称
        '  oCode     : サービスコード
        '  oMsg      : エラーメッセージ　正常の場合は空欄とする
        '
        oMeisyo = ""
        oCode = ""
        oMsg = ""
        ' Uses the same reduction rule as the kind 33 builder, reading the preventive facility's
        ' staff-shortage field.
        If InStr(iGenzanKubun, "超") > 0 Or InStr(iGenzanKubun, "欠") > 0 Then
        ElseIf 1 < FCLib.fc.ToInt(jjV2_詳細_介護予防特定施設_職員欠員, False) Then
            iGenzanKubun = "職員欠員"
        End If
        Dim kubun As String = "予防特定施設生活" 'V2変更 31%->32%            ".. 2月1日"　改正 010 -> 001
        ' Only 要支援１ and 要支援２ are accepted. Example: 要支援２ with a 欠 class gives 予防特定施設生活２・人欠.
        If iYokaigodo = "要支援１" Or iYokaigodo = "要支援２" Then
            kubun &= Mid(iYokaigodo, 4, 1)
        Else
            oMsg = "要介護度が取得できません"
            Exit Sub
        End If
        If InStr(iGenzanKubun, "欠") > 0 Then   'V2追加
            kubun &= "・人欠"
        End If
        FindサービスコードFromサービス名称(kubun, 国保連サービスコード.get介護保険マスタDictionary()("35"), oCode, oMeisyo, oMsg)
    End Sub

    ''' <summary>
    ''' The body is empty, so calling it changes no state.
    ''' </summary>
    Public Sub InitServiceCodeTable_35()
    End Sub

    ''' <summary>
    ''' Decodes a welfare-facility name back into the values Get_51_ServiceCode reads: residence
    ''' codes 1 to 4, 1.対応不可 and 1：旧措置入所者, each read by its leading number. iサービス種類 chooses which
    ''' master list is scanned, and defaults to 51.
    ''' </summary>
    Public Sub Get_51_ServiceProperty(ByVal iYYYYMMDD As Date, ByVal iサービス名称 As String, _
                                  ByRef oサービスコード As String, _
                                  ByRef o人欠_超過 As String, ByRef o要介護度 As String, ByRef o居住の種類 As String, _
                                  ByRef o夜間勤務条件 As String, ByRef oユニットケア未体制 As String, ByRef o旧措置 As String, Optional ByVal iサービス種類 As Integer = 51)
        '入力条件
        'iYYYYMMDD:
        'iサービス名称
        '出力
        'oサービスコード:
        'o人欠_超過
        'o要介護度
        '
        oサービスコード = ""
        o人欠_超過 = ""
        o要介護度 = ""
        o居住の種類 = ""
        o夜間勤務条件 = "1.基準型"
        oユニットケア未体制 = ""
        o旧措置 = ""
        Dim 施設区分 As String = ""
        '
        Dim 要素 As String
        For Each 要素 In Ver4対応_サービスコード.Get介護保険マスタList(iYYYYMMDD, iサービス種類)     'V2  2月 8月
            If iサービス名称 = Mid(要素, 12) Then
                oサービスコード = Mid(要素, 1, 4)
                ' 欠 is checked before 超, so an entry that holds both is reported as a staff
                ' shortage.
                If InStr(要素, "欠") > 0 Then
                    o人欠_超過 = "職員欠員"
                ElseIf InStr(要素, "超") > 0 Then
                    o人欠_超過 = "定員超過"
                End If
                ' For former-measure entries the level digit is the character just before the first
                ' ・ of the name, or its last character. Only the banded digit １
                ' to ３ can come back here, not the original care level.
                If InStr(要素, "旧") > 0 Then
                    o要介護度 = "要介護" & Mid(iサービス名称, If(0 < InStr(iサービス名称, "・"), InStr(iサービス名称, "・") - 1, Len(iサービス名称)), 1)
                    o旧措置 = "1：旧措置入所者"
                Else
                    ' For entries that are not former-measure, the digit comes from the entry
                    ' itself: the character before its first ・, or its last character. For
                    ' ユ型福祉施設Ⅱ３・夜減 that digit is ３.
                    If 0 < InStr(要素, "・") Then
                        o要介護度 = "要介護" & Mid(要素, InStr(要素, "・") - 1, 1)
                    Else
                        o要介護度 = "要介護" & Mid(要素, Len(要素), 1)
                    End If
                End If
                ' Ⅰ selects the private-room type and anything else the other type. A non-unit
                ' entry named with Ⅱ or Ⅲ therefore becomes 2.多床室.
                If InStr(要素, "ユ") > 0 Then
                    If InStr(要素, "Ⅰ") > 0 Then
                        o居住の種類 = "3.ユニット型個室"
                    Else
                        o居住の種類 = "4.ユニット型準個室"
                    End If
                    oユニットケア未体制 = "2.対応可"
                    ' A unit entry that carries 未 is the ・未減 form, and is reported as 1.対応不可.
                    If InStr(要素, "未") > 0 Then oユニットケア未体制 = "1.対応不可"
                Else
                    If InStr(要素, "Ⅰ") > 0 Then
                        o居住の種類 = "1.従来型個室"
                    Else
                        o居住の種類 = "2.多床室"
                    End If
                End If
                ' 夜 marks the ・夜減 form; without it, night duty stays 1.基準型.
                If InStr(要素, "夜") > 0 Then o夜間勤務条件 = "6.減算型"
                Exit For
            End If
        Next
    End Sub

    Public Sub Get_51_ServiceCode(ByVal iDate As Date, _
                                  ByVal iKyoju As String, ByVal iKyusoti As String, ByVal iGenzanKubun As String, ByVal iYakanKinmu As String, ByVal iYokaigodo As String, ByVal iUnit As String, _
                                  ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, _
                                  ByVal jjv2_詳細_福祉施設_施設区分 As String, ByVal jjv2_詳細_福祉施設_施設区分_ユニット型 As String, _
                                  ByVal jjv2_詳細_福祉施設_職員欠員 As String, ByVal jjv2_詳細_福祉施設_ユニットケア体制 As String, _
                                  ByVal jjV2_詳細_福祉施設_多床室設置基準日 As Date)
        '
        oMeisyo = ""
        oCode = ""
        oMsg = ""

        ' A facility class of 0 is replaced by the unit-type class; otherwise the two are joined.
        ' This lets the later searches for 4. (unit) and 2. (non-unit) see both values.
        If 0 = FCLib.fc.ToInt(jjv2_詳細_福祉施設_施設区分, False) Then
            jjv2_詳細_福祉施設_施設区分 = jjv2_詳細_福祉施設_施設区分_ユニット型
        Else
            jjv2_詳細_福祉施設_施設区分 &= jjv2_詳細_福祉施設_施設区分_ユニット型
        End If

        ' Unit residence is detected by ユ in the residence text, as in 3.ユニット型個室 or 4.ユニット型準個室.
        Dim isユニット As Boolean = 0 < InStr(iKyoju, "ユ")

        '減算処理
        Dim is人欠超過 As Boolean = False
        ' The flag also records a 超 class, because either reduction changes the former-measure
        ' base name.
        If InStr(iGenzanKubun, "超") > 0 Or InStr(iGenzanKubun, "欠") > 0 Then
            is人欠超過 = True
        ElseIf 1 < FCLib.fc.ToInt(jjv2_詳細_福祉施設_職員欠員, False) Then
            iGenzanKubun = "職員欠員"
            is人欠超過 = True
        End If


        '
        Dim デフォルト As String = "福祉施設"
        Dim rTmp As Integer
        '
        If isユニット = True Then
            ' The base name is 福祉施設, or 経過小福祉施設 when the class holds 4. for unit residence or 2.
            ' for other residence.
            If 0 < InStr(jjv2_詳細_福祉施設_施設区分, "4.") Then
                デフォルト = "経過小福祉施設"
            Else
                'デフォルトのまま
            End If
        Else
            If 0 < InStr(jjv2_詳細_福祉施設_施設区分, "2.") Then
                デフォルト = "経過小福祉施設"
            Else
                'デフォルトのまま
            End If
        End If
        ' For a former-measure resident (a value starting with 1), the base becomes 旧措置施設 or one
        ' of its small forms. With a shortage or overcapacity it becomes 旧施設 or one of its small
        ' forms instead. The care level is validated here, before the residence suffix is added.
        If "1" = Mid(iKyusoti, 1, 1) Then
            'V2 2月 計画単位　新規
            デフォルト = "旧措置施設"
            If isユニット = True Then
                If 0 < InStr(jjv2_詳細_福祉施設_施設区分, "4.") Then
                    デフォルト = "小旧措置施設"
                Else
                    'デフォルトのまま
                End If
            Else
                If 0 < InStr(jjv2_詳細_福祉施設_施設区分, "2.") Then
                    デフォルト = "旧措置小施設"
                Else
                    'デフォルトのまま
                End If
            End If
            If is人欠超過 = True Then
                デフォルト = "旧施設"
                If isユニット = True Then
                    If 0 < InStr(jjv2_詳細_福祉施設_施設区分, "4.") Then
                        デフォルト = "小旧施設"
                    Else
                        'デフォルトのまま
                    End If
                Else
                    If 0 < InStr(jjv2_詳細_福祉施設_施設区分, "2.") Then
                        デフォルト = "旧小施設"
                    Else
                        'デフォルトのまま
                    End If
                End If
            End If
            If iYokaigodo = "要介護１" Or iYokaigodo = "要介護２" Or _
               iYokaigodo = "要介護３" Or iYokaigodo = "要介護４" Or iYokaigodo = "要介護５" Then
                'NOP
            Else
                oMsg = "要介護度が取得できません"
                Exit Sub
            End If
        End If
        ' Type 2 becomes Ⅲ only when the shared-room reference date is after 2012/4/1; that date,
        ' an earlier one or an unset Date gives Ⅱ. Types 3 and 4 also add the ユ型 prefix.
        rTmp = FCLib.fc.ToInt(iKyoju, False)
        If 1 = rTmp Then
            デフォルト &= "Ⅰ"
        ElseIf 2 = rTmp Then
            If FCLib.DateJp.CDate("2012/4/1") < jjV2_詳細_福祉施設_多床室設置基準日 Then
                デフォルト &= "Ⅲ"
            Else
                デフォルト &= "Ⅱ"
            End If
        ElseIf 3 = rTmp Or 4 = rTmp Then
            デフォルト = "ユ型" & デフォルト
            If 3 = rTmp Then
                デフォルト &= "Ⅰ"
            Else
                デフォルト &= "Ⅱ"
            End If
        Else
            ' Any residence that does not parse to 1 through 4 stops here, leaving the code empty.
            oMsg = "居住の種類が未指定"
            Exit Sub
        End If


        If iYokaigodo = "要介護１" Or iYokaigodo = "要介護２" Or _
           iYokaigodo = "要介護３" Or iYokaigodo = "要介護４" Or iYokaigodo = "要介護５" Then
            ' Former-measure residents use three bands: １ gives １, ２ and ３ give ２, and ４ and ５
            ' give ３. Everyone else uses the level digit itself.
            If "1" = Mid(iKyusoti, 1, 1) Then         'V2 旧措置 2月1日　
                If iYokaigodo = "要介護１" Then
                    デフォルト &= "１"    '措置単位
                ElseIf iYokaigodo = "要介護２" Or iYokaigodo = "要介護３" Then
                    デフォルト &= "２"     '措置単位
                ElseIf iYokaigodo = "要介護４" Or iYokaigodo = "要介護５" Then
                    デフォルト &= "３"      '措置単位
                End If
            Else
                デフォルト &= Mid(iYokaigodo, 4, 1)   '新単位
            End If
        Else
            oMsg = "要介護度が取得できません"
            Exit Sub
        End If
        ' Suffixes are added in a fixed order: ・夜減, then ・人欠 or ・定超, then ・未減. This order must
        ' match the master names. Example: 4.ユニット型準個室, not former-measure, 要介護３, night reduction
        ' and a 欠 class give ユ型福祉施設Ⅱ３・夜減・人欠.
        If 夜間勤務条件.Is減算型(iYakanKinmu) Then  'V2 2月1日 37% -> 32%
            デフォルト &= "・夜減"
        End If
        If InStr(iGenzanKubun, "欠") > 0 Then
            デフォルト &= "・人欠"              'V2 .. 2月1日 改正
        ElseIf 0 < InStr(iGenzanKubun, "超") Then             'V2 超過
            デフォルト &= "・定超"
        End If

        ' An empty unit-care argument falls back to the facility detail value. A value of 1 adds
        ' ・未減, but only for unit residence.
        If "" = iUnit Then
            iUnit = jjv2_詳細_福祉施設_ユニットケア体制
        End If
        If isユニット = True AndAlso 1 = FCLib.fc.ToInt(iUnit, False) Then
            デフォルト &= "・未減"
        End If
        ' Example: 1：旧措置入所者, 1.従来型個室, 要介護５ and no reduction give 旧措置施設Ⅰ３, which
        ' Get_51_ServiceProperty reads back as 要介護３.
        FindサービスコードFromサービス名称(デフォルト, 国保連サービスコード.get介護保険マスタDictionary()("51"), oCode, oMeisyo, oMsg)
    End Sub

End Module
