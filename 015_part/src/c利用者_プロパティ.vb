' Returns, for one service type code, one target month given as a YYYYMM integer and one addition
' or reduction name, the integer setting that the provider has for that item. The provider record
' is first resolved through mCashManager. A table of name and value string pairs for that service
' type is then built, with values coming from cCashJigyosyo getters, most of which receive the
' month and the provider record. The table is scanned for the requested name, and the raw value is
' converted to an integer. A few items (restraint, unit care, staff shortage, transport) are then
' remapped to fixed codes. An unknown service type, a provider with an empty key and a name absent
' from the table all yield 0.
Option Strict On
Option Explicit On
Imports FCLib.cDate
Imports FCLib

Partial Public Class c利用者_プロパティ
    ''' <summary>
    ''' Shared, so callers need no instance. iサービス種類 is typed Object and only its ToString text is
    ''' used, both for the provider lookup and for every branch comparison. It must therefore not be
    ''' Nothing, and any object whose text is "52" selects the same branch as the string "52".
    ''' i加減算名称 is passed ByVal, so the reassignments below do not reach the caller's variable.
    ''' </summary>
    Public Shared Function f_get加減算_サービス事業所の体制値(iサービス種類 As Object, i対象年月YYYYMM_Int As Integer, i加減算名称 As String) As Integer
        ' Only the text after the last underscore is matched, so callers may pass a qualified
        ' name. Example: for "a_b_送迎加算", InStrRev returns 4 and Mid starts at 5, leaving "送迎加算". A
        ' name ending in an underscore leaves an empty string, which matches no row, so the method
        ' returns 0.
        If 0 < InStr(i加減算名称, "_") Then
            i加減算名称 = Mid(i加減算名称, InStrRev(i加減算名称, "_") + 1)
        End If

        ' "職員欠員" is an alias. It is rewritten to the 減算区分 enum name, whose row every branch fills
        ' from f_Get実績事象優先_職員欠員. The alias is applied after the prefix strip, so "x_職員欠員" is
        ' redirected too.
        If "職員欠員" = i加減算名称 Then
            i加減算名称 = c利用者_プロパティ.enum加減算名称.減算区分.ToString
        End If

        ' The provider is found in two steps. The service type text selects a provider key list
        ' through Get認証適用後のサービス種類別自社FK_事業所List, and Get_サービス事業所情報_PK_Key returns the cached record
        ' for it. That single record is handed to nearly every getter below, so all rows describe
        ' the same provider.
        Dim jigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(iサービス種類.ToString))
        ' An empty provider key ends the call with 0 before any table is built, so none of the
        ' getters run in that case.
        If "" = jigyosyo.PK_サービス事業者 Then
            Return 0
        Else
            ' During the scan, r holds one pair: index 0 is the enum name text used as the key,
            ' and index 1 is the raw value text.
            Dim r() As String
            ' Jagged table of two-element string arrays. It stays Nothing only on the Else path,
            ' which returns before the scan, so the loop always sees a filled table.
            Dim i加算a1()() As String = Nothing

            ' Each ElseIf selects one service type code and fills the table for it. The ReDim
            ' bound is the highest index, not the count: ReDim i加算a1(16) makes slots 0 to 16. When
            ' adding or removing a row, change the bound to match. A bound that is too small
            ' throws IndexOutOfRangeException on assignment, and an unfilled slot stays Nothing
            ' and makes r(0) throw during the scan. Every getter in the chosen branch runs on each
            ' call, whichever name is requested.
            If "52" = iサービス種類.ToString Then

                ReDim i加算a1(16)
                ' Row 0 has the same form in every branch: the facility division text, requested
                ' without restricting the room type. It is not an addition itself. The unit-care
                ' remap in the scan reads i加算a1(0)(1), so this row must stay at index 0.
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                ' Getters named 実績事象優先 receive the service type, the target month and the provider
                ' record. Rows filled by getters without the month argument do not depend on
                ' i対象年月YYYYMM_Int here.
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.夜間勤務条件減算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤減(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                ' The raw value of the 減算区分 row is later folded to 1 or 2, and this row is also
                ' what the "職員欠員" alias reaches.
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.ユニットケア体制未整備減算.ToString, cCashJigyosyo.f_Get実績事象優先_ユニットケア体制未整備(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.夜勤職員配置加算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤職員配置加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.栄養マネジメント加算.ToString, cCashJigyosyo.f_Get実績事象優先_栄養マネジメント体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(6) = New String() {c利用者_プロパティ.enum加減算名称.身体拘束廃止未実施減算.ToString, cCashJigyosyo.f_Get実績事象優先_身体拘束廃止取組の有無(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(7) = New String() {c利用者_プロパティ.enum加減算名称.療養体制維持特別加算Ⅰ.ToString, cCashJigyosyo.f_Get実績事象優先_療養体制維持特別加算Ⅰ(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(8) = New String() {c利用者_プロパティ.enum加減算名称.療養体制維持特別加算Ⅱ.ToString, cCashJigyosyo.f_Get実績事象優先_療養体制維持特別加算Ⅱ(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(9) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(10) = New String() {c利用者_プロパティ.enum加減算名称.療養食加算.ToString, cCashJigyosyo.f_Get実績事象優先_療養食加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(11) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(12) = New String() {c利用者_プロパティ.enum加減算名称.認知症ケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_認知症ケア加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(13) = New String() {c利用者_プロパティ.enum加減算名称.認知症専門ケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_認知症専門ケア加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(14) = New String() {c利用者_プロパティ.enum加減算名称.口腔衛生管理体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_口腔衛生管理体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(15) = New String() {c利用者_プロパティ.enum加減算名称.在宅復帰在宅療養支援機能加算.ToString, cCashJigyosyo.f_Get実績事象優先_在宅復帰在宅療養支援加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                ' Every branch includes a 介護職員処遇改善加算 row. Unlike most rows, it is filled by
                ' f_Get介護職員処遇改善加算From事業所情報 rather than a 実績事象優先 getter.
                i加算a1(16) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
            ElseIf "22" = iサービス種類.ToString Then

                ' 15 rows (0 to 14). Compared with the previous branch, this one has a 送迎加算 row
                ' and no 栄養マネジメント加算, 身体拘束廃止未実施減算 or 口腔衛生管理体制加算 rows, so those names return 0 for
                ' this service type.
                ReDim i加算a1(14)
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.夜間勤務条件減算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤減(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.ユニットケア体制未整備減算.ToString, cCashJigyosyo.f_Get実績事象優先_ユニットケア体制未整備(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.夜勤職員配置加算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤職員配置加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.療養食加算.ToString, cCashJigyosyo.f_Get実績事象優先_療養食加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(6) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                ' 送迎加算 rows are looked up like the others, but the scan returns 1 for them
                ' whatever f_Get実績事象優先_送迎体制 produced. The getter still runs each time the branch
                ' is built.
                i加算a1(7) = New String() {c利用者_プロパティ.enum加減算名称.送迎加算.ToString, cCashJigyosyo.f_Get実績事象優先_送迎体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(8) = New String() {c利用者_プロパティ.enum加減算名称.療養体制維持特別加算Ⅰ.ToString, cCashJigyosyo.f_Get実績事象優先_療養体制維持特別加算Ⅰ(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(9) = New String() {c利用者_プロパティ.enum加減算名称.療養体制維持特別加算Ⅱ.ToString, cCashJigyosyo.f_Get実績事象優先_療養体制維持特別加算Ⅱ(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(10) = New String() {c利用者_プロパティ.enum加減算名称.在宅復帰在宅療養支援機能加算.ToString, cCashJigyosyo.f_Get実績事象優先_在宅復帰在宅療養支援加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(11) = New String() {c利用者_プロパティ.enum加減算名称.認知症専門ケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_認知症専門ケア加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(12) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(13) = New String() {c利用者_プロパティ.enum加減算名称.認知症ケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_認知症ケア加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(14) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}

            ElseIf "25" = iサービス種類.ToString Then
                ' 14 rows (0 to 13): the rows of the previous branch without 認知症ケア加算.
                ReDim i加算a1(13)
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.夜間勤務条件減算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤減(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.ユニットケア体制未整備減算.ToString, cCashJigyosyo.f_Get実績事象優先_ユニットケア体制未整備(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.夜勤職員配置加算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤職員配置加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.療養食加算.ToString, cCashJigyosyo.f_Get実績事象優先_療養食加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(6) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(7) = New String() {c利用者_プロパティ.enum加減算名称.送迎加算.ToString, cCashJigyosyo.f_Get実績事象優先_送迎体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(8) = New String() {c利用者_プロパティ.enum加減算名称.療養体制維持特別加算Ⅰ.ToString, cCashJigyosyo.f_Get実績事象優先_療養体制維持特別加算Ⅰ(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(9) = New String() {c利用者_プロパティ.enum加減算名称.療養体制維持特別加算Ⅱ.ToString, cCashJigyosyo.f_Get実績事象優先_療養体制維持特別加算Ⅱ(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(10) = New String() {c利用者_プロパティ.enum加減算名称.在宅復帰在宅療養支援機能加算.ToString, cCashJigyosyo.f_Get実績事象優先_在宅復帰在宅療養支援加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(11) = New String() {c利用者_プロパティ.enum加減算名称.認知症専門ケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_認知症専門ケア加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(12) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(13) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}

            ElseIf "54" = iサービス種類.ToString Then

                ' The largest table, with 26 rows (0 to 25). Its 準ユニットケア加算 row has a name
                ' containing "ユニットケア". The empty 準ユニット test in the scan exists so that this row
                ' keeps its converted raw value instead of going through the unit-care remap.
                ReDim i加算a1(25)
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.夜間勤務条件減算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤減(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.ユニットケア体制未整備減算.ToString, cCashJigyosyo.f_Get実績事象優先_ユニットケア体制未整備(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.準ユニットケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_準ユニットケア体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.日常生活継続支援加算.ToString, cCashJigyosyo.f_Get実績事象優先_日常生活継続支援加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(6) = New String() {c利用者_プロパティ.enum加減算名称.看護体制加算Ⅰ.ToString, cCashJigyosyo.f_Get実績事象優先_看護体制加算Ⅰ(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(7) = New String() {c利用者_プロパティ.enum加減算名称.看護体制加算Ⅱ.ToString, cCashJigyosyo.f_Get実績事象優先_看護体制加算Ⅱ(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(8) = New String() {c利用者_プロパティ.enum加減算名称.常勤医師配置加算.ToString, cCashJigyosyo.f_Get実績事象優先_常勤専従医師配置(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(9) = New String() {c利用者_プロパティ.enum加減算名称.精神科医療養指導加算.ToString, cCashJigyosyo.f_Get実績事象優先_精神科医師定期診療(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(10) = New String() {c利用者_プロパティ.enum加減算名称.障害者生活支援体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_障害者生活支援体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                ' This row reads a property of the provider record directly instead of calling a
                ' getter, so it takes neither the service type nor the month.
                i加算a1(11) = New String() {c利用者_プロパティ.enum加減算名称.小規模拠点集合施設加算.ToString, jigyosyo.詳細_小規模特養_小規模拠点集合体制}
                i加算a1(12) = New String() {c利用者_プロパティ.enum加減算名称.個別機能訓練加算.ToString, cCashJigyosyo.f_Get実績事象優先_機能訓練体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(13) = New String() {c利用者_プロパティ.enum加減算名称.療養食加算.ToString, cCashJigyosyo.f_Get実績事象優先_療養食加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(14) = New String() {c利用者_プロパティ.enum加減算名称.夜勤職員配置加算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤職員配置加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(15) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(16) = New String() {c利用者_プロパティ.enum加減算名称.栄養マネジメント加算.ToString, cCashJigyosyo.f_Get実績事象優先_栄養マネジメント体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(17) = New String() {c利用者_プロパティ.enum加減算名称.身体拘束廃止未実施減算.ToString, cCashJigyosyo.f_Get実績事象優先_身体拘束廃止取組の有無(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(18) = New String() {c利用者_プロパティ.enum加減算名称.ターミナルケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_ターミナルケア体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(19) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(20) = New String() {c利用者_プロパティ.enum加減算名称.認知症専門ケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_認知症専門ケア加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(21) = New String() {c利用者_プロパティ.enum加減算名称.在宅入所相互利用加算.ToString, cCashJigyosyo.f_Get実績事象優先_在宅入所相互利用体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(22) = New String() {c利用者_プロパティ.enum加減算名称.口腔衛生管理体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_口腔衛生管理体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(23) = New String() {c利用者_プロパティ.enum加減算名称.在宅復帰支援機能加算.ToString, cCashJigyosyo.f_Get実績事象優先_在宅復帰支援機能加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}

                i加算a1(24) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                ' f_Get生活機能向上連携加算 takes only the service type and the provider record, not the
                ' month.
                i加算a1(25) = New String() {c利用者_プロパティ.enum加減算名称.生活機能向上連携加算.ToString, cCashJigyosyo.f_Get生活機能向上連携加算(iサービス種類, jigyosyo)}

            ElseIf "51" = iサービス種類.ToString Then

                ' 25 rows (0 to 24): the same items as the previous branch except 小規模拠点集合施設加算, so
                ' every later index is one lower. Lookup is by name, so these positions mean
                ' nothing to callers.
                ReDim i加算a1(24)
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.夜間勤務条件減算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤減(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.ユニットケア体制未整備減算.ToString, cCashJigyosyo.f_Get実績事象優先_ユニットケア体制未整備(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.準ユニットケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_準ユニットケア体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.日常生活継続支援加算.ToString, cCashJigyosyo.f_Get実績事象優先_日常生活継続支援加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(6) = New String() {c利用者_プロパティ.enum加減算名称.看護体制加算Ⅰ.ToString, cCashJigyosyo.f_Get実績事象優先_看護体制加算Ⅰ(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(7) = New String() {c利用者_プロパティ.enum加減算名称.看護体制加算Ⅱ.ToString, cCashJigyosyo.f_Get実績事象優先_看護体制加算Ⅱ(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(8) = New String() {c利用者_プロパティ.enum加減算名称.常勤医師配置加算.ToString, cCashJigyosyo.f_Get実績事象優先_常勤専従医師配置(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(9) = New String() {c利用者_プロパティ.enum加減算名称.精神科医療養指導加算.ToString, cCashJigyosyo.f_Get実績事象優先_精神科医師定期診療(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(10) = New String() {c利用者_プロパティ.enum加減算名称.障害者生活支援体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_障害者生活支援体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(11) = New String() {c利用者_プロパティ.enum加減算名称.個別機能訓練加算.ToString, cCashJigyosyo.f_Get実績事象優先_機能訓練体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(12) = New String() {c利用者_プロパティ.enum加減算名称.療養食加算.ToString, cCashJigyosyo.f_Get実績事象優先_療養食加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(13) = New String() {c利用者_プロパティ.enum加減算名称.夜勤職員配置加算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤職員配置加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(14) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(15) = New String() {c利用者_プロパティ.enum加減算名称.栄養マネジメント加算.ToString, cCashJigyosyo.f_Get実績事象優先_栄養マネジメント体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(16) = New String() {c利用者_プロパティ.enum加減算名称.身体拘束廃止未実施減算.ToString, cCashJigyosyo.f_Get実績事象優先_身体拘束廃止取組の有無(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(17) = New String() {c利用者_プロパティ.enum加減算名称.ターミナルケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_ターミナルケア体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(18) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(19) = New String() {c利用者_プロパティ.enum加減算名称.認知症専門ケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_認知症専門ケア加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(20) = New String() {c利用者_プロパティ.enum加減算名称.在宅入所相互利用加算.ToString, cCashJigyosyo.f_Get実績事象優先_在宅入所相互利用体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(21) = New String() {c利用者_プロパティ.enum加減算名称.口腔衛生管理体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_口腔衛生管理体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(22) = New String() {c利用者_プロパティ.enum加減算名称.在宅復帰支援機能加算.ToString, cCashJigyosyo.f_Get実績事象優先_在宅復帰支援機能加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(23) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(24) = New String() {c利用者_プロパティ.enum加減算名称.生活機能向上連携加算.ToString, cCashJigyosyo.f_Get生活機能向上連携加算(iサービス種類, jigyosyo)}

            ElseIf "21" = iサービス種類.ToString Then

                ' 19 rows (0 to 18). Here 機能訓練体制加算 and 個別機能訓練加算 are separate rows with different
                ' getters. The nursing rows use the combined names 看護体制加算Ⅰ又はⅢ and 看護体制加算Ⅱ又はⅣ, so a
                ' request for plain 看護体制加算Ⅰ finds no row and returns 0.
                ReDim i加算a1(18)
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.夜間勤務条件減算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤減(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.ユニットケア体制未整備減算.ToString, cCashJigyosyo.f_Get実績事象優先_ユニットケア体制未整備(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.機能訓練体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_機能訓練体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                ' The 短期21 getters take only the provider record, so these rows depend neither on
                ' the service type argument nor on the month.
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.看護体制加算Ⅰ又はⅢ.ToString, cCashJigyosyo.f_Get短期21_看護体制加算Ⅰ又はⅢ(jigyosyo)}
                i加算a1(6) = New String() {c利用者_プロパティ.enum加減算名称.看護体制加算Ⅱ又はⅣ.ToString, cCashJigyosyo.f_Get短期21_看護体制加算Ⅱ又はⅣ(jigyosyo)}
                i加算a1(7) = New String() {c利用者_プロパティ.enum加減算名称.夜勤職員配置加算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤職員配置加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(8) = New String() {c利用者_プロパティ.enum加減算名称.療養食加算.ToString, cCashJigyosyo.f_Get実績事象優先_療養食加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(9) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(10) = New String() {c利用者_プロパティ.enum加減算名称.送迎加算.ToString, cCashJigyosyo.f_Get実績事象優先_送迎体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(11) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(12) = New String() {c利用者_プロパティ.enum加減算名称.個別機能訓練加算.ToString, cCashJigyosyo.f_Get実績事象優先_個別機能訓練体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(13) = New String() {c利用者_プロパティ.enum加減算名称.医療連携強化加算.ToString, cCashJigyosyo.f_Get短期21_医療連携強化加算(jigyosyo)}
                i加算a1(14) = New String() {c利用者_プロパティ.enum加減算名称.認知症専門ケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_認知症専門ケア加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                ' The 共生型サービス getter and the 生活相談員配置等加算 getter take the service type and the
                ' provider record, and the 24 branch calls the same pair.
                i加算a1(15) = New String() {c利用者_プロパティ.enum加減算名称.共生型サービス.ToString, cCashJigyosyo.f_Get短期21_24_共生型サービス(iサービス種類, jigyosyo)}
                i加算a1(16) = New String() {c利用者_プロパティ.enum加減算名称.生活相談員配置等加算.ToString, cCashJigyosyo.f_Get短期21_24_生活相談員配置等加算(iサービス種類, jigyosyo)}
                i加算a1(17) = New String() {c利用者_プロパティ.enum加減算名称.生活機能向上連携加算.ToString, cCashJigyosyo.f_Get生活機能向上連携加算(iサービス種類, jigyosyo)}
                i加算a1(18) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}

            ElseIf "24" = iサービス種類.ToString Then

                ' 16 rows (0 to 15). This branch shares the 共生型 and 生活相談員 getters with the 21
                ' branch but has no nursing or 医療連携強化加算 rows.
                ReDim i加算a1(15)
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.夜間勤務条件減算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤減(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.ユニットケア体制未整備減算.ToString, cCashJigyosyo.f_Get実績事象優先_ユニットケア体制未整備(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.機能訓練体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_機能訓練体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.個別機能訓練加算.ToString, cCashJigyosyo.f_Get実績事象優先_個別機能訓練体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(6) = New String() {c利用者_プロパティ.enum加減算名称.夜勤職員配置加算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤職員配置加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(7) = New String() {c利用者_プロパティ.enum加減算名称.療養食加算.ToString, cCashJigyosyo.f_Get実績事象優先_療養食加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(8) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(9) = New String() {c利用者_プロパティ.enum加減算名称.送迎加算.ToString, cCashJigyosyo.f_Get実績事象優先_送迎体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(10) = New String() {c利用者_プロパティ.enum加減算名称.共生型サービス.ToString, cCashJigyosyo.f_Get短期21_24_共生型サービス(iサービス種類, jigyosyo)}
                i加算a1(11) = New String() {c利用者_プロパティ.enum加減算名称.生活相談員配置等加算.ToString, cCashJigyosyo.f_Get短期21_24_生活相談員配置等加算(iサービス種類, jigyosyo)}
                i加算a1(12) = New String() {c利用者_プロパティ.enum加減算名称.生活機能向上連携加算.ToString, cCashJigyosyo.f_Get生活機能向上連携加算(iサービス種類, jigyosyo)}
                i加算a1(13) = New String() {c利用者_プロパティ.enum加減算名称.認知症専門ケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_認知症専門ケア加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(14) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(15) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}

            ElseIf "32" = iサービス種類.ToString Then

                ' 11 rows (0 to 10). There is no ユニットケア row here, so the unit-care remap never
                ' applies in this branch. 夜間支援体制加算 and 医療連携体制加算 come from their own 実績事象優先
                ' getters.
                ReDim i加算a1(10)
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.夜間勤務条件減算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤減(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.夜間支援体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_夜間支援体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.医療連携体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_医療連携体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.認知症専門ケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_認知症専門ケア加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(6) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(7) = New String() {c利用者_プロパティ.enum加減算名称.ターミナルケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_ターミナルケア体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(8) = New String() {c利用者_プロパティ.enum加減算名称.身体拘束廃止未実施減算.ToString, cCashJigyosyo.f_Get実績事象優先_身体拘束廃止取組の有無(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(9) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(10) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}

            ElseIf "37" = iサービス種類.ToString Then

                ' 9 rows (0 to 8): the previous branch without 医療連携体制加算 and ターミナルケア加算.
                ReDim i加算a1(8)
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.夜間勤務条件減算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤減(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.夜間支援体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_夜間支援体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.認知症専門ケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_認知症専門ケア加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(6) = New String() {c利用者_プロパティ.enum加減算名称.身体拘束廃止未実施減算.ToString, cCashJigyosyo.f_Get実績事象優先_身体拘束廃止取組の有無(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(7) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(8) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}

            ElseIf "27" = iサービス種類.ToString Then

                ' 6 rows (0 to 5). There is no 夜間勤務条件減算 row, so a request for it returns 0. The 28
                ' branch builds a table with the same names and getters.
                ReDim i加算a1(5)
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.夜間看護体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_夜間看護体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}

            ElseIf "28" = iサービス種類.ToString Then

                ' Same six rows and getters as the 27 branch; only the service type text passed to
                ' each getter differs.
                ReDim i加算a1(5)
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.夜間看護体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_夜間看護体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}

            ElseIf "38" = iサービス種類.ToString Then

                ' 8 rows (0 to 7). 減算区分 comes before 夜間勤務条件減算 here, which does not matter because
                ' lookup is by name.
                ReDim i加算a1(7)
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.夜間勤務条件減算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤減(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.医療連携体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_医療連携体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.夜間支援体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_夜間支援体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(6) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(7) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}

            ElseIf "39" = iサービス種類.ToString Then

                ' 7 rows (0 to 6): the previous branch without 医療連携体制加算.
                ReDim i加算a1(6)
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.夜間勤務条件減算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤減(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.夜間支援体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_夜間支援体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(6) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}

            ElseIf "33" = iサービス種類.ToString Then

                ' 12 rows (0 to 11). Here 個別機能訓練加算 is filled by f_Get実績事象優先_機能訓練体制, whereas the 21
                ' and 24 branches use f_Get実績事象優先_個別機能訓練体制 for that same name.
                ReDim i加算a1(11)
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.夜間看護体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_夜間看護体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.ターミナルケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_ターミナルケア体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.個別機能訓練加算.ToString, cCashJigyosyo.f_Get実績事象優先_機能訓練体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.認知症専門ケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_認知症専門ケア加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(6) = New String() {c利用者_プロパティ.enum加減算名称.身体拘束廃止未実施減算.ToString, cCashJigyosyo.f_Get実績事象優先_身体拘束廃止取組の有無(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(7) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                ' f_Get特定施設_入居継続支援加算 takes no month, and the 36 branch fills this name the same
                ' way.
                i加算a1(8) = New String() {c利用者_プロパティ.enum加減算名称.入居継続支援加算.ToString, cCashJigyosyo.f_Get特定施設_入居継続支援加算(iサービス種類, jigyosyo)}
                i加算a1(9) = New String() {c利用者_プロパティ.enum加減算名称.生活機能向上連携加算.ToString, cCashJigyosyo.f_Get生活機能向上連携加算(iサービス種類, jigyosyo)}
                i加算a1(10) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(11) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}

            ElseIf "35" = iサービス種類.ToString Then

                ' 9 rows (0 to 8). Compared with the 33 branch, this one has no 夜間看護体制加算,
                ' ターミナルケア加算 or 入居継続支援加算 rows.
                ReDim i加算a1(8)
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.個別機能訓練加算.ToString, cCashJigyosyo.f_Get実績事象優先_機能訓練体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.認知症専門ケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_認知症専門ケア加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.身体拘束廃止未実施減算.ToString, cCashJigyosyo.f_Get実績事象優先_身体拘束廃止取組の有無(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(6) = New String() {c利用者_プロパティ.enum加減算名称.生活機能向上連携加算.ToString, cCashJigyosyo.f_Get生活機能向上連携加算(iサービス種類, jigyosyo)}
                i加算a1(7) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(8) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}

            ElseIf "36" = iサービス種類.ToString Then

                ' 12 rows (0 to 11), with the same names and getters as the 33 branch in a
                ' different order. Here 介護職員処遇改善加算 sits at index 6 rather than last.
                ReDim i加算a1(11)
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.夜間看護体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_夜間看護体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.ターミナルケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_ターミナルケア体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.個別機能訓練加算.ToString, cCashJigyosyo.f_Get実績事象優先_機能訓練体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(6) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(7) = New String() {c利用者_プロパティ.enum加減算名称.認知症専門ケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_認知症専門ケア加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(8) = New String() {c利用者_プロパティ.enum加減算名称.身体拘束廃止未実施減算.ToString, cCashJigyosyo.f_Get実績事象優先_身体拘束廃止取組の有無(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(9) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(10) = New String() {c利用者_プロパティ.enum加減算名称.生活機能向上連携加算.ToString, cCashJigyosyo.f_Get生活機能向上連携加算(iサービス種類, jigyosyo)}
                i加算a1(11) = New String() {c利用者_プロパティ.enum加減算名称.入居継続支援加算.ToString, cCashJigyosyo.f_Get特定施設_入居継続支援加算(iサービス種類, jigyosyo)}

            ElseIf "55" = iサービス種類.ToString Then

                ' 18 rows (0 to 17). The two 療養環境減算 rows and the 認知症短期集中リハビリ, 重度認知症疾患療養体制, 移行定着支援
                ' and 夜間勤務等看護 rows come from getters that take no month.
                ReDim i加算a1(17)
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.夜間勤務条件減算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤減(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.身体拘束廃止未実施減算.ToString, cCashJigyosyo.f_Get実績事象優先_身体拘束廃止取組の有無(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                ' Both 療養環境減算 rows take only the service type and the provider record, and no rule
                ' in the scan touches them, so their converted raw values are returned as they
                ' are.
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.療養環境減算１.ToString, cCashJigyosyo.f_Get療養環境基準_廊下(iサービス種類, jigyosyo)}
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.療養環境減算２.ToString, cCashJigyosyo.f_Get療養環境基準_療養室(iサービス種類, jigyosyo)}
                i加算a1(6) = New String() {c利用者_プロパティ.enum加減算名称.ユニットケア体制未整備減算.ToString, cCashJigyosyo.f_Get実績事象優先_ユニットケア体制未整備(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(7) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(8) = New String() {c利用者_プロパティ.enum加減算名称.栄養マネジメント加算.ToString, cCashJigyosyo.f_Get実績事象優先_栄養マネジメント体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(9) = New String() {c利用者_プロパティ.enum加減算名称.療養食加算.ToString, cCashJigyosyo.f_Get実績事象優先_療養食加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(10) = New String() {c利用者_プロパティ.enum加減算名称.認知症短期集中リハビリ加算.ToString, cCashJigyosyo.f_Get認知症短期集中リハビリ加算(iサービス種類, jigyosyo)}
                i加算a1(11) = New String() {c利用者_プロパティ.enum加減算名称.認知症専門ケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_認知症専門ケア加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(12) = New String() {c利用者_プロパティ.enum加減算名称.重度認知症疾患療養体制加算.ToString, cCashJigyosyo.f_Get重度認知症疾患療養体制加算(iサービス種類, jigyosyo)}
                i加算a1(13) = New String() {c利用者_プロパティ.enum加減算名称.移行定着支援加算.ToString, cCashJigyosyo.f_Get移行定着支援加算(iサービス種類, jigyosyo)}
                i加算a1(14) = New String() {c利用者_プロパティ.enum加減算名称.夜間勤務等看護加算.ToString, cCashJigyosyo.f_Get夜間勤務等看護(iサービス種類, jigyosyo)}
                i加算a1(15) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(16) = New String() {c利用者_プロパティ.enum加減算名称.口腔衛生管理体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_口腔衛生管理体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(17) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}


            ElseIf "2A" = iサービス種類.ToString Then

                ' 14 rows (0 to 13). This is similar to the 55 branch but adds a 送迎加算 row. It has
                ' no 身体拘束廃止未実施減算, 栄養マネジメント加算, 認知症短期集中リハビリ加算, 移行定着支援加算 or 口腔衛生管理体制加算 rows.
                ReDim i加算a1(13)
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.夜間勤務条件減算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤減(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.ユニットケア体制未整備減算.ToString, cCashJigyosyo.f_Get実績事象優先_ユニットケア体制未整備(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.療養環境減算１.ToString, cCashJigyosyo.f_Get療養環境基準_廊下(iサービス種類, jigyosyo)}
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.療養環境減算２.ToString, cCashJigyosyo.f_Get療養環境基準_療養室(iサービス種類, jigyosyo)}
                i加算a1(6) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(7) = New String() {c利用者_プロパティ.enum加減算名称.送迎加算.ToString, cCashJigyosyo.f_Get実績事象優先_送迎体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(8) = New String() {c利用者_プロパティ.enum加減算名称.療養食加算.ToString, cCashJigyosyo.f_Get実績事象優先_療養食加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(9) = New String() {c利用者_プロパティ.enum加減算名称.認知症専門ケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_認知症専門ケア加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(10) = New String() {c利用者_プロパティ.enum加減算名称.重度認知症疾患療養体制加算.ToString, cCashJigyosyo.f_Get重度認知症疾患療養体制加算(iサービス種類, jigyosyo)}
                i加算a1(11) = New String() {c利用者_プロパティ.enum加減算名称.夜間勤務等看護加算.ToString, cCashJigyosyo.f_Get夜間勤務等看護(iサービス種類, jigyosyo)}
                i加算a1(12) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(13) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}

            ElseIf "2B" = iサービス種類.ToString Then

                ' 13 rows (0 to 12): the previous branch without 重度認知症疾患療養体制加算.
                ReDim i加算a1(12)
                i加算a1(0) = New String() {"<施設区分>", cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, cCashJigyosyo.en部屋タイプ.従来型とユニット型に限定しない)}
                i加算a1(1) = New String() {c利用者_プロパティ.enum加減算名称.夜間勤務条件減算.ToString, cCashJigyosyo.f_Get実績事象優先_夜勤減(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(2) = New String() {c利用者_プロパティ.enum加減算名称.減算区分.ToString, cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(3) = New String() {c利用者_プロパティ.enum加減算名称.ユニットケア体制未整備減算.ToString, cCashJigyosyo.f_Get実績事象優先_ユニットケア体制未整備(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(4) = New String() {c利用者_プロパティ.enum加減算名称.療養環境減算１.ToString, cCashJigyosyo.f_Get療養環境基準_廊下(iサービス種類, jigyosyo)}
                i加算a1(5) = New String() {c利用者_プロパティ.enum加減算名称.療養環境減算２.ToString, cCashJigyosyo.f_Get療養環境基準_療養室(iサービス種類, jigyosyo)}
                i加算a1(6) = New String() {c利用者_プロパティ.enum加減算名称.若年性認知症受入加算.ToString, cCashJigyosyo.f_Get実績事象優先_若年性認知症利用者加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(7) = New String() {c利用者_プロパティ.enum加減算名称.送迎加算.ToString, cCashJigyosyo.f_Get実績事象優先_送迎体制(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(8) = New String() {c利用者_プロパティ.enum加減算名称.療養食加算.ToString, cCashJigyosyo.f_Get実績事象優先_療養食加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(9) = New String() {c利用者_プロパティ.enum加減算名称.認知症専門ケア加算.ToString, cCashJigyosyo.f_Get実績事象優先_認知症専門ケア加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(10) = New String() {c利用者_プロパティ.enum加減算名称.夜間勤務等看護加算.ToString, cCashJigyosyo.f_Get夜間勤務等看護(iサービス種類, jigyosyo)}
                i加算a1(11) = New String() {c利用者_プロパティ.enum加減算名称.サービス提供体制加算.ToString, cCashJigyosyo.f_Get実績事象優先_サービス提供体制加算(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}
                i加算a1(12) = New String() {c利用者_プロパティ.enum加減算名称.介護職員処遇改善加算.ToString, cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(iサービス種類, i対象年月YYYYMM_Int, jigyosyo)}

            Else
                ' Any other service type code shows a modal message box with the code appended and
                ' then returns 0. Callers cannot tell this 0 apart from a real 0 setting.
                MsgBox("加算未対応 c利用者_プロパティ.f_compare加減算オプション() 種類番号：" & iサービス種類.ToString)
                Return 0
            End If


            ' Linear scan from index 0. The first row whose name equals the requested name wins,
            ' so with duplicate names only the earliest row could be returned. Row 0 is scanned
            ' too, so a request for the exact text "<施設区分>" would match the division row.
            For i As Integer = 0 To UBound(i加算a1)
                r = i加算a1(i)
                If r(0) = i加減算名称 Then
                    ' The raw text is converted with FCLib.fc.ToInt, and the adjustments below all
                    ' work on this integer before it is returned.
                    Dim s As Integer = FCLib.fc.ToInt(r(1), False)
                    ' Rows whose name contains "拘束" are inverted into 1 or 2. A raw value above 1
                    ' becomes 1, and anything else becomes 2. Example: raw "2" returns 1, while
                    ' raw "0" or "1" returns 2.
                    If 0 < InStr(r(0), "拘束") Then
                        s = CInt(IIf(1 < s, 1, 2))
                    End If
                    ' Empty branch: the name 準ユニットケア加算 also contains "ユニットケア", and testing it
                    ' first keeps that row out of the unit-care remap below.
                    If 0 < InStr(r(0), "準ユニット") Then
                    ElseIf 0 < InStr(r(0), "ユニットケア") Then
                        ' Unit-care rows depend on the facility division text in row 0. If it
                        ' contains "ユ", the value is inverted like the restraint row (above 1
                        ' gives 1, otherwise 2). If it does not, 0 is returned whatever the raw
                        ' value. Example: raw 2 gives 1 when the division contains "ユ", and 0
                        ' otherwise.
                        Dim i種類 As String = i加算a1(0)(1)
                        If 0 < InStr(i種類, "ユ") Then
                            s = CInt(IIf(1 < s, 1, 2))
                        Else
                            s = 0 '該当なし
                        End If
                    End If

                    ' The 減算区分 row, also reached through the "職員欠員" alias, folds to 2 when the raw
                    ' value is above 1 and to 1 otherwise, so once matched it never returns 0.
                    ' Example: raw 0 returns 1, and raw 3 returns 2.
                    If r(0) = c利用者_プロパティ.enum加減算名称.減算区分.ToString Then
                        s = CInt(IIf(1 < s, 2, 1))
                    End If

                    ' 送迎加算 returns 1 whenever the branch has such a row. Branches without one
                    ' return 0 for that name.
                    If r(0) = c利用者_プロパティ.enum加減算名称.送迎加算.ToString Then
                        s = 1
                    End If

                    ' The first matching row ends the method, so later rows are not examined.
                    Return s
                End If
            Next

            ' Reached only when no row's name equals the requested name, for example 看護体制加算Ⅰ
            ' requested for the 21 branch.
            Return 0
        End If
    End Function

End Class
