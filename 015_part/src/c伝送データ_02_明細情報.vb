' Builds one "02" detail record of a care-claim transmission, from one billing detail line, as a
' line of CSV. The constructor sets the exchange identifier from the format type and its flags.
' Set請求データから then fills items 03 to 18: it sums the subsidy-combination slots into one amount per
' subsidy and packs the active subsidies to the front. It picks the remark by format type and
' service code, and then reduces the count for units over the limit. エラーチェック must run after
' Set請求データから, because it reads the items together with mIs親の行 and aサービス内容, which only that method
' sets. Get伝送出力データ formats the same fields as one quoted CSV line.
Option Strict Off
Option Explicit On

Imports FCLib
''' <summary>
''' One detail record (record type "02") of a transmission claim. It holds items 01 to 18, their
''' error messages and their CSV form.
''' </summary>
Public Class c伝送データ_02_明細情報

    ''' <summary>
    ''' Set only by the constructor. An empty value is reported by エラーチェック.
    ''' </summary>
    Public 項番01_交換情報識別番号 As String
    ''' <summary>
    ''' Fixed for this record type, and written unchanged as the second CSV item.
    ''' </summary>
    Public 項番02_レコード種別コード As String = "02"
    ''' <summary>
    ''' A YYYYMM integer taken from the claim month. It is written without padding.
    ''' </summary>
    Public 項番03_サービス提供年月 As Integer
    Public 項番04_事業所番号 As String
    ''' <summary>
    ''' Held without the prefix. The CSV writes "00" in front, so a six-character "123456" goes out
    ''' as "00123456".
    ''' </summary>
    Public 項番05_保険者番号 As String
    Public 項番06_被保険者番号 As String
    Public 項番07_サービス種類コード As String
    Public 項番08_サービス項目コード As String
    ''' <summary>
    ''' Left at 0 for 共生型 short-stay lines, because Set請求データから skips the assignment for them. The
    ''' over-limit step multiplies by this value.
    ''' </summary>
    Public 項番09_単位数 As Integer
    ''' <summary>
    ''' Starts as the total count of slot 0, and is then lowered by the number of over-limit units.
    ''' </summary>
    Public 項番10_日数または回数 As Integer
    Public 項番11_公費1_日数または回数 As Integer
    Public 項番12_公費2_日数または回数 As Integer
    Public 項番13_公費3_日数または回数 As Integer
    ''' <summary>
    ''' Starts as the slot-0 total. For lines outside the limit basis, calcサービス提供体制加算_限度額超過時
    ''' recomputes it as count times 項番09.
    ''' </summary>
    Public 項番14_サービス単位数 As Integer
    Public 項番15_公費1_サービス単位数 As Integer
    Public 項番16_公費2_サービス単位数 As Integer
    Public 項番17_公費3_サービス単位数 As Integer
    ''' <summary>
    ''' Every path that leaves Set請求データから passes this value through DecodeChar.
    ''' </summary>
    Public 項番18_摘要 As String

    ''' <summary>
    ''' Replaced by a new list on each エラーチェック call, so messages from an earlier check do not pile
    ''' up. It stays empty until the first check runs.
    ''' </summary>
    Private mエラー情報 As New List(Of String)
    ''' <summary>
    ''' An index outside the list returns "" instead of throwing.
    ''' </summary>
    Public Function エラー情報(ByVal Index As Integer) As String
        ' An index equal to Count, or any negative index, falls through to "".
        If (0 <= Index) AndAlso (Index < mエラー情報.Count) Then
            Return mエラー情報(Index)
        End If
        Return ""
    End Function
    '------------------------------------------------------
    Private m伝送様式_タイプ As en.伝送様式_タイプ
    ''' <summary>
    ''' In the short-stay branches, this flag decides which monthly reason is tried first.
    ''' </summary>
    Private mIs予防 As Boolean

    '------------------------------------------------------
    Sub New(ByVal i伝送様式_タイプ As en.伝送様式_タイプ _
          , ByVal is予防 As Boolean _
          , ByVal is様式第六_特定施設 As Boolean _
          , ByVal is様式第六_短期 As Boolean _
    )
        ' Assigned before the identifier call on the next line, which reads this field.
        m伝送様式_タイプ = i伝送様式_タイプ
        mIs予防 = is予防
        項番01_交換情報識別番号 = cV4_データ_様式_共通.Get交換識別番号(m伝送様式_タイプ, is予防, is様式第六_特定施設, is様式第六_短期)
    End Sub

    ''' <summary>
    ''' False until Set請求データから runs. Until then, エラーチェック treats the line as an option row and skips
    ''' the parent-only remark errors.
    ''' </summary>
    Dim mIs親の行 As Boolean
    ''' <summary>
    ''' Kept only so that the "単位数が０でない" message in エラーチェック can show the service name.
    ''' </summary>
    Private aサービス内容 As String

    ''' <summary>
    ''' Fills every item from one billing detail. エラーチェック and Get伝送出力データ read the fields set here.
    ''' </summary>
    Public Sub Set請求データから(ByVal i請求利用者データ As cV4_請求_利用者情報 _
      , ByVal meisai As cV4_請求_基本 _
      , ByVal i集計行 As cV4_請求_基本 _
      , ByVal is有効な公費リスト() As Boolean
    )
        ' ①交換情報識別番号
        ' ②レコード種別コード
        ' ③サービス提供年月
        項番03_サービス提供年月 = fc.d日付関係.西暦YM_Int(i請求利用者データ.請求年月_月初)
        ' ④事業所番号
        項番04_事業所番号 = meisai.事業所番号
        ' ⑤保険者番号
        ' ⑥被保険者番号
        項番05_保険者番号 = i請求利用者データ.保険証情報.保険者番号
        項番06_被保険者番号 = i請求利用者データ.保険証情報.被保険者番号
        ' Option rows are not parent rows. Several missing-remark errors in エラーチェック fire only for
        ' parent rows.
        mIs親の行 = (Not meisai.Isオプション行)

        ' ⑦サービス種類コード
        項番07_サービス種類コード = meisai.strサービス種類

        ' ⑧サービス項目コード
        項番08_サービス項目コード = meisai.サービスコード
        ' The name is read nowhere else in this class except that error message.
        aサービス内容 = meisai.サービスコード名称

        ' ⑨単位数
        If isサービス単位数が０のケース() Then
            ' 共生型（短期）は０
        Else
            項番09_単位数 = meisai.サービス単位数
        End If
        ' One amount per subsidy position, indices 0 to 2. They are reordered below before they
        ' become items 15 to 17.
        Dim Ret(2) As Integer
        ' ※本体、加算毎に設定可能。この時、単位が空へシフト
        With meisai
            ' 公費含むサービス単位数_金額 is indexed by subsidy combination: 0 is the total, 1 to 3 are a
            ' single subsidy, 4 is subsidies 1+2, 5 is 1+3, 6 is 2+3 and 7 is all three. Each slot
            ' sums every combination that contains it. Example: (1)=100, (4)=50 and (7)=20 give
            ' Ret(0)=170, Ret(1)=70, Ret(2)=20.
            Ret(0) = (.公費含むサービス単位数_金額(1) + .公費含むサービス単位数_金額(4) + .公費含むサービス単位数_金額(5) + .公費含むサービス単位数_金額(7))
            ' Subsidy 2 collects its own slot 2, the pair slots 4 (1+2) and 6 (2+3), and slot 7.
            Ret(1) = (.公費含むサービス単位数_金額(2) + .公費含むサービス単位数_金額(4) + .公費含むサービス単位数_金額(6) + .公費含むサービス単位数_金額(7))
            ' Subsidy 3 collects slot 3, the pair slots 5 (1+3) and 6 (2+3), and slot 7.
            Ret(2) = (.公費含むサービス単位数_金額(3) + .公費含むサービス単位数_金額(5) + .公費含むサービス単位数_金額(6) + .公費含むサービス単位数_金額(7))
        End With
        ' The flags are packed in a local copy, so the caller's array keeps its order. The same
        ' array is copied in again before the counts are packed.
        Dim tmp有効公費(is有効な公費リスト.Length - 1) As Boolean
        ' Copies as many elements as the caller passed, but only the first three are read.
        Array.Copy(is有効な公費リスト, tmp有効公費, tmp有効公費.Length)
        ' This packs the active subsidies to the front, in the same way as their amounts. The
        ' slot-0 step appears twice so that two leading inactive slots are both skipped. Example:
        ' flags {False, False, True} with Ret {10, 20, 30} end as Ret {30, 0, 0}. The amount in a
        ' skipped slot is overwritten and lost. is有効な公費リスト must have at least three elements, or
        ' the indexing here throws.
        If tmp有効公費(0) = False Then
            ' Shifts the flags and the amounts left by one position together, which keeps each
            ' amount paired with its flag.
            tmp有効公費(0) = tmp有効公費(1)
            tmp有効公費(1) = tmp有効公費(2)
            tmp有効公費(2) = False
            Ret(0) = Ret(1)
            Ret(1) = Ret(2)
            Ret(2) = 0
        End If
        ' Second pass for flags {False, False, True} with Ret {10, 20, 30}. The first pass gives
        ' {False, True, False} and Ret {20, 30, 0}; this pass gives {True, False, False} and Ret
        ' {30, 0, 0}.
        If tmp有効公費(0) = False Then
            tmp有効公費(0) = tmp有効公費(1)
            tmp有効公費(1) = tmp有効公費(2)
            tmp有効公費(2) = False
            Ret(0) = Ret(1)
            Ret(1) = Ret(2)
            Ret(2) = 0
        End If
        ' When only the middle slot is inactive, subsidy 3 moves up to slot 2. Example: flags
        ' {True, False, True} with Ret {10, 20, 30} give {10, 30, 0}.
        If tmp有効公費(1) = False Then
            ' Only the amounts move here. The flags are not read again after this step.
            Ret(1) = Ret(2)
            Ret(2) = 0
        End If
        項番15_公費1_サービス単位数 = Ret(0)
        項番16_公費2_サービス単位数 = Ret(1)
        項番17_公費3_サービス単位数 = Ret(2)

        ' ⑩日数または回数
        Dim Mret(2) As Integer
        ' The counts are summed over the same slot combinations as the units. Example: 公費含む回数
        ' (1)=4 and (7)=2 give Mret(0)=6, Mret(1)=2, Mret(2)=2.
        With meisai
            Mret(0) = (.公費含む回数(1) + .公費含む回数(4) + .公費含む回数(5) + .公費含む回数(7))
            Mret(1) = (.公費含む回数(2) + .公費含む回数(4) + .公費含む回数(6) + .公費含む回数(7))
            Mret(2) = (.公費含む回数(3) + .公費含む回数(5) + .公費含む回数(6) + .公費含む回数(7))
        End With
        項番10_日数または回数 = meisai.公費含む回数(0)

        ' ⑭サービス単位数
        項番14_サービス単位数 = meisai.公費含むサービス単位数_金額(0)

        ' 有効公費を、前詰めする
        Array.Copy(is有効な公費リスト, tmp有効公費, tmp有効公費.Length)

        ' The flags were copied in again just above because the unit pass shifted them. Without
        ' that copy, the counts would be packed by flags that had already moved.
        If tmp有効公費(0) = False Then
            tmp有効公費(0) = tmp有効公費(1)
            tmp有効公費(1) = tmp有効公費(2)
            tmp有効公費(2) = False
            Mret(0) = Mret(1)
            Mret(1) = Mret(2)
            Mret(2) = 0
        End If
        ' The second shift handles two leading inactive subsidies, as in the unit pass.
        If tmp有効公費(0) = False Then
            tmp有効公費(0) = tmp有効公費(1)
            tmp有効公費(1) = tmp有効公費(2)
            tmp有効公費(2) = False
            Mret(0) = Mret(1)
            Mret(1) = Mret(2)
            Mret(2) = 0
        End If
        ' A middle gap moves the subsidy-3 count up. Example: flags {True, False, True} with Mret
        ' {3, 5, 2} give {3, 2, 0}.
        If tmp有効公費(1) = False Then
            Mret(1) = Mret(2)
            Mret(2) = 0
        End If
        項番11_公費1_日数または回数 = Mret(0)
        項番12_公費2_日数または回数 = Mret(1)
        項番13_公費3_日数または回数 = Mret(2)

        '   提供体制上加算_サービス提供体制強化加算_2(全日程)以外で、限度額超過する場合
        ' ※予防から、通常介護に変更になった場合は、特別に考慮が必要 「２，３」になっている場合は「１」を表示
        calcサービス提供体制加算_限度額超過時(meisai, i集計行)

        ' A format type not listed here leaves 項番18 with the value it held before this call.
        Select Case m伝送様式_タイプ
            Case en.伝送様式_タイプ.訪問看護
                項番18_摘要 = meisai.摘要
                ' Special-area addition rows clear the remark unless they are welfare equipment.
                If meisai.Is特地加算行 AndAlso meisai.Is福祉用具 = False Then
                    項番18_摘要 = ""
                End If
                ' The type code is converted to an integer, so the cases compare numbers, not
                ' strings.
                Select Case fc.ToInt(meisai.サービス種類, False)
                    Case 16
                        Select Case meisai.サービスコード
                            ' Only these two codes of type 16 replace meisai.摘要 with a discharge
                            ' date.
                            Case cV4_月間スケジュール16_通所リハ.Code短期集中リハビリ加算1 _
                               , cV4_月間スケジュール16_通所リハ.Code短期集中リハビリ加算2
                                ' With no discharge date, the remark keeps meisai.摘要, or "" if the
                                ' special-area rule cleared it.
                                If mAdo.isNullDate(i請求利用者データ.月単位_種類16_退院日) = False Then
                                    項番18_摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(i請求利用者データ.月単位_種類16_退院日)
                                End If
                        End Select
                    ' For types 31 and 34 the remark is always replaced. If no day has a count, it
                    ' becomes "".
                    Case 31, 34
                        Dim tmp As String = ""
                        ' Days 1 to 31 with a nonzero count are listed in order and comma-joined.
                        ' Example: days 3 and 17 give "3,17".
                        For Ix As Integer = 1 To 31
                            If 0 < meisai.日付リスト.サービス日(8, Ix) Then
                                If "" <> tmp Then
                                    tmp &= ","
                                End If
                                tmp &= Ix
                            End If
                        Next
                        項番18_摘要 = tmp
                End Select
            ' Parent rows get the multi-bed reason. Option rows are handled only for the
            ' medical-cooperation add-on.
            Case en.伝送様式_タイプ.短期入所生活
                If meisai.Isオプション行 = False Then
                    ' The reason is looked up only when the residence kind converts to 2. Other
                    ' kinds leave the remark unchanged.
                    If 2 = fc.ToInt(meisai.Get加減算M_短期系_居住の種類, False) Then
                        項番18_摘要 = meisai.get__対象_入所_短期系_適用理由()
                        ' The row's own reason comes first, then the monthly reasons. Prevention
                        ' tries type 24 before 21, and type 51 is the last fallback.
                        If "" = 項番18_摘要 Then
                            If mIs予防 Then
                                項番18_摘要 = i請求利用者データ.月単位_種類24_摘要理由()
                                If "" = 項番18_摘要 Then
                                    項番18_摘要 = i請求利用者データ.月単位_種類21_摘要理由()
                                End If
                            Else
                                項番18_摘要 = i請求利用者データ.月単位_種類21_摘要理由()
                            End If
                            If "" = 項番18_摘要 Then
                                項番18_摘要 = i請求利用者データ.月単位_種類51_摘要理由()
                            End If
                        End If
                    End If
                Else
                    ' StrConv with Narrow converts full-width characters to half-width before the
                    ' remark is stored.
                    If meisai.サービスコード = cV4_月間スケジュール21_短期生活.Code医療連携強化加算 Then
                        項番18_摘要 = StrConv(i請求利用者データ.月単位_種類21_医療連携強化加算_摘要(), VbStrConv.Narrow)
                    End If
                End If
            ' Follows the same pattern as the 短期入所生活 branch, but with the care-facility monthly
            ' reasons.
            Case en.伝送様式_タイプ.短期入所療養
                If meisai.Isオプション行 = False Then
                    If 2 = fc.ToInt(meisai.Get加減算M_短期系_居住の種類, False) Then
                        項番18_摘要 = meisai.get__対象_入所_短期系_適用理由()
                        If "" = 項番18_摘要 Then
                            ' The 介護医療院 edition looks up the 2B/2A/55 monthly reasons instead of
                            ' 25/22/52.
                            If fc.Is介護医療院版 Then
                                ' Prevention tries 2B and then 2A. Care tries 2A alone. Both then
                                ' fall back to 55.
                                If mIs予防 Then
                                    項番18_摘要 = i請求利用者データ.月単位_種類2B_摘要理由()
                                    If "" = 項番18_摘要 Then
                                        項番18_摘要 = i請求利用者データ.月単位_種類2A_摘要理由()
                                    End If
                                Else
                                    項番18_摘要 = i請求利用者データ.月単位_種類2A_摘要理由()
                                End If
                                If "" = 項番18_摘要 Then
                                    項番18_摘要 = i請求利用者データ.月単位_種類55_摘要理由()
                                End If
                            Else
                                ' Prevention tries 25 and then 22. Care tries 22 alone. Both then
                                ' fall back to 52.
                                If mIs予防 Then
                                    項番18_摘要 = i請求利用者データ.月単位_種類25_摘要理由()
                                    If "" = 項番18_摘要 Then
                                        項番18_摘要 = i請求利用者データ.月単位_種類22_摘要理由()
                                    End If
                                Else
                                    項番18_摘要 = i請求利用者データ.月単位_種類22_摘要理由()
                                End If
                                If "" = 項番18_摘要 Then
                                    項番18_摘要 = i請求利用者データ.月単位_種類52_摘要理由()
                                End If
                            End If
                        End If
                    End If
                Else
                    ' On option rows, only the two heavy-care codes get the narrowed remark. Other
                    ' option rows keep theirs.
                    If meisai.サービスコード = cV4_月間スケジュール22_短期老健.Code重度療養管理加算 OrElse meisai.サービスコード = cV4_月間スケジュール22_短期老健.Code日帰り重度療養管理加算 Then
                        項番18_摘要 = StrConv(i請求利用者データ.月単位_種類22_重度療養加算_摘要(), VbStrConv.Narrow)
                    End If
                End If
            ' For this format the monthly fallback order is 51 first, then 21. That is the reverse
            ' of the 短期入所生活 branch.
            Case en.伝送様式_タイプ.特定施設

                If meisai.Isオプション行 = False Then
                    If 2 = fc.ToInt(meisai.Get加減算M_短期系_居住の種類, False) Then
                        ' While this flag is set, the short-stay reason is not filled and the
                        ' remark stays as it was.
                        If (PropIni.IsDebug_小規模特養_認証済み) Then ' #0012 【重要】小規模特養の「短期利用認知症対応型共同生活介護費」が適用されない
                        Else
                            項番18_摘要 = meisai.get__対象_入所_短期系_適用理由()
                            If "" = 項番18_摘要 Then
                                項番18_摘要 = i請求利用者データ.月単位_種類51_摘要理由()
                                If "" = 項番18_摘要 Then
                                    項番18_摘要 = i請求利用者データ.月単位_種類21_摘要理由()
                                End If
                            End If
                        End If
                    End If
                End If

                ' Up to two stored visit dates are joined with a comma, and the second is used
                ' only if the first exists. With no stored date, every day that has an actual
                ' record is listed instead.
                If meisai.サービスコード = cV4_月間スケジュール51_福祉施設.Code退所前訪問相談援助加算 Then
                    ' Tmp starts empty, so with no visit date and no actual day the remark becomes
                    ' "".
                    Dim Tmp As String = ""
                    ' Example: visit date 1 is set and visit date 2 is null, so only the first
                    ' date converted by 日付D_Int is written.
                    If mAdo.isNullDate(i請求利用者データ.DB月単位情報_実績.退所前後訪問相談援助加算_訪問日1) = False Then
                        Tmp = fc.d日付関係.日付D_Int(i請求利用者データ.DB月単位情報_実績.退所前後訪問相談援助加算_訪問日1)
                        If mAdo.isNullDate(i請求利用者データ.DB月単位情報_実績.退所前後訪問相談援助加算_訪問日2) = False Then
                            Tmp &= "," & fc.d日付関係.日付D_Int(i請求利用者データ.DB月単位情報_実績.退所前後訪問相談援助加算_訪問日2)
                        End If
                    Else
                        ' The fallback lists every actual day. Example: records on days 5 and 20
                        ' give "5,20".
                        For Ix As Integer = 1 To 31
                            If 0 < meisai.Get実績_日付(Ix) Then
                                If "" <> Tmp Then
                                    Tmp &= ","
                                End If
                                Tmp &= Ix
                            End If
                        Next
                    End If

                    項番18_摘要 = Tmp
                ElseIf meisai.サービスコード = cV4_月間スケジュール51_福祉施設.Code退所後訪問相談援助加算 Then
                    Dim Tmp As String = ""
                    ' After-discharge support gives a single date: the stored visit date 3,
                    ' otherwise the first day with an actual record.
                    If mAdo.isNullDate(i請求利用者データ.DB月単位情報_実績.退所前後訪問相談援助加算_訪問日3) = False Then
                        ' Only visit date 3 is used here. Dates 1 and 2 belong to the
                        ' before-discharge code above.
                        Tmp = fc.d日付関係.日付D_Int(i請求利用者データ.DB月単位情報_実績.退所前後訪問相談援助加算_訪問日3)
                    Else
                        ' Stops at the first day, so no comma is ever added.
                        For Ix As Integer = 1 To 31
                            If 0 < meisai.Get実績_日付(Ix) Then
                                Tmp &= Ix
                                Exit For
                            End If
                        Next
                    End If

                    項番18_摘要 = Tmp
                End If
                ' These Select blocks run after the visit-date assignments above, so a later match
                ' overwrites the remark that was set earlier.
                Select Case meisai.サービスコード
                    ' The stored remark is written as it is, even when empty, and it replaces any
                    ' value set earlier.
                    Case cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ１, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ２, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ３, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ１, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ２, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ３
                        項番18_摘要 = i請求利用者データ.DB月単位情報_実績.看取り介護加算_摘要
                End Select
                Select Case meisai.サービスコード
                    ' The early-morning and night remark belongs to code 1 only. Code 2 reads the
                    ' late-night remark below.
                    Case cV4_月間スケジュール51_福祉施設.Code配置医師緊急時対応加算１
                        項番18_摘要 = i請求利用者データ.DB月単位情報_実績.配置医師緊急時対応加算_早朝夜間_摘要
                End Select
                Select Case meisai.サービスコード
                    Case cV4_月間スケジュール51_福祉施設.Code配置医師緊急時対応加算２
                        項番18_摘要 = i請求利用者データ.DB月単位情報_実績.配置医師緊急時対応加算_深夜_摘要
                End Select
                Select Case meisai.サービスコード
                    ' Matched separately from the other codes, so it is checked for every line of
                    ' this format.
                    Case cV4_月間スケジュール51_福祉施設.Code褥瘡マネジメント加算
                        項番18_摘要 = i請求利用者データ.DB月単位情報_実績.褥瘡マネジメント加算_摘要
                End Select

            ' For this format the monthly reason does not depend on mIs予防. It is 52 then 22, or 55
            ' then 2A in the 介護医療院 edition.
            Case en.伝送様式_タイプ.老人保健施設
                ' 摘要 介護老健の摘要
                If meisai.Isオプション行 = False Then
                    If 2 = fc.ToInt(meisai.Get加減算M_短期系_居住の種類, False) Then
                        項番18_摘要 = meisai.get__対象_入所_短期系_適用理由()
                        If "" = 項番18_摘要 Then
                            If fc.Is介護医療院版 Then
                                項番18_摘要 = i請求利用者データ.月単位_種類55_摘要理由()
                                If "" = 項番18_摘要 Then
                                    項番18_摘要 = i請求利用者データ.月単位_種類2A_摘要理由()
                                End If
                            Else
                                項番18_摘要 = i請求利用者データ.月単位_種類52_摘要理由()
                                If "" = 項番18_摘要 Then
                                    項番18_摘要 = i請求利用者データ.月単位_種類22_摘要理由()
                                End If
                            End If
                        End If
                    End If
                End If
                '基本 ⇒ 【短期集中リハビリ加算】、【認知症短期集中リハ加算】
                '各種加算 ⇒ 【退所時の情報提供】
                If meisai.サービスコード = cV4_月間スケジュール52_保健施設.Code短期集中リハ加算 OrElse meisai.サービスコード = cV4_月間スケジュール52_保健施設.Code認知症短期集中リハ加算 Then
                    ' #0004 短期入所療養介護（老健）の短期入所（試行的在宅復帰）に対する「短期集中リハビリテーション加算（老健）」の「リハビリ終了日」が未対応
                    If mAdo.isNullDate(i請求利用者データ.DB月単位情報_実績.短期集中リハビリ加算用_入所日) = False Then
                        項番18_摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(i請求利用者データ.DB月単位情報_実績.短期集中リハビリ加算用_入所日)
                    End If
                End If

                ' Only a positive calculation day is written, and it is converted to text by
                ' Option Strict Off.
                If meisai.サービスコード = cV4_月間スケジュール52_保健施設.Code老人訪問看護指示加算 Then
                    ' A day of 0 or less keeps whatever remark was set before.
                    If 0 < meisai.Get対象_施設_老人訪問看護指示加算_算定日 Then
                        項番18_摘要 = meisai.Get対象_施設_老人訪問看護指示加算_算定日
                    End If

                End If
                Select Case meisai.サービスコード
                    Case cV4_月間スケジュール52_保健施設.Code地域連携診療計画加算１, cV4_月間スケジュール52_保健施設.Code地域連携診療計画加算２
                        ' #0010 介護老健の「地域連携診療計画加算２」が未対応
                        項番18_摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(i請求利用者データ.DB月単位情報_実績.地域連携診療計画加算用_退院日)
                End Select
                ' The report date is converted with the same internal YYYYMMDD helper as the other
                ' dates.
                If meisai.サービスコード = cV4_月間スケジュール52_保健施設.Codeかかりつけ医連携薬剤調整加算 Then
                    項番18_摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(i請求利用者データ.DB月単位情報_実績.かかりつけ医連携調整加算用_報告日)
                End If
                Select Case meisai.サービスコード
                    Case cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅰ１, cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅰ２, cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅱ１, cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅱ２
                        ' Written as the stored visit date, or else the first day with an actual
                        ' record.
                        Dim Tmp As String = ""
                        If mAdo.isNullDate(i請求利用者データ.DB月単位情報_実績.入所前後訪問指導加算_訪問日) = False Then
                            Tmp = fc.d日付関係.日付D_Int(i請求利用者データ.DB月単位情報_実績.入所前後訪問指導加算_訪問日)
                        Else
                            For Ix As Integer = 1 To 31
                                If 0 < meisai.Get実績_日付(Ix) Then
                                    Tmp &= Ix
                                    Exit For
                                End If
                            Next
                        End If

                        項番18_摘要 = Tmp

                End Select

                Select Case meisai.サービスコード
                    Case cV4_月間スケジュール52_保健施設.Codeターミナルケア加算１１, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算１２, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２１, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２２, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３１, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３２
                        ' The death date is preferred and the discharge date is the fallback. If
                        ' both are null, the remark keeps whatever was set before.
                        If mAdo.isNullDate(i請求利用者データ.DB月単位情報_実績.ターミナルケア加算_死亡日) = False Then
                            項番18_摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(i請求利用者データ.DB月単位情報_実績.ターミナルケア加算_死亡日)
                        Else
                            ' Used only when there is no death date. If both are null, the remark
                            ' is left unchanged.
                            If mAdo.isNullDate(i請求利用者データ.退所年月日) = False Then
                                項番18_摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(i請求利用者データ.退所年月日)
                            End If
                        End If
                End Select
                Select Case meisai.サービスコード
                    Case cV4_月間スケジュール52_保健施設.Code褥瘡マネジメント加算
                        項番18_摘要 = i請求利用者データ.DB月単位情報_実績.褥瘡マネジメント加算_摘要
                End Select

                ' These type-55 codes are checked after the type-52 ones in the same branch, so
                ' any remark they set overrides the earlier one.
                If fc.Is介護医療院版 Then
                    If meisai.サービスコード = cV4_月間スケジュール55_介護医療院.Code他科受診時費用 Then
                        Dim Tmp As String = ""
                        ' Lists every actual day, comma-joined, in the same form as the visit list
                        ' above.
                        For Ix As Integer = 1 To 31
                            If 0 < meisai.Get実績_日付(Ix) Then
                                If "" <> Tmp Then
                                    Tmp &= ","
                                End If
                                Tmp &= Ix
                            End If
                        Next
                        項番18_摘要 = Tmp
                    End If
                    If meisai.サービスコード = cV4_月間スケジュール55_介護医療院.Code退所前訪問指導加算 Then
                        Dim Tmp As String = ""
                        ' Uses the same day list as 他科受診時費用. Example: records on days 2 and 9 give
                        ' "2,9".
                        For Ix As Integer = 1 To 31
                            If 0 < meisai.Get実績_日付(Ix) Then
                                If "" <> Tmp Then
                                    Tmp &= ","
                                End If
                                Tmp &= Ix
                            End If
                        Next
                        項番18_摘要 = Tmp
                    End If
                    ' Option Strict Off turns the integer day into text when it is assigned to
                    ' Tmp.
                    If meisai.サービスコード = cV4_月間スケジュール55_介護医療院.Code退所後訪問指導加算 Then
                        Dim Tmp As String = ""
                        For Ix As Integer = 1 To 31
                            If 0 < meisai.Get実績_日付(Ix) Then
                                ' Only the first day with an actual record is used.
                                Tmp = Ix
                                Exit For
                            End If
                        Next
                        項番18_摘要 = Tmp
                    End If
                    ' Takes only the first actual day, in the same way as 退所後訪問指導加算.
                    If meisai.サービスコード = cV4_月間スケジュール55_介護医療院.Code訪問看護指示加算 Then
                        Dim Tmp As String = ""
                        For Ix As Integer = 1 To 31
                            If 0 < meisai.Get実績_日付(Ix) Then
                                Tmp = Ix
                                Exit For
                            End If
                        Next
                        項番18_摘要 = Tmp
                    End If
                    ' The remark is the office's opening date, formatted as yyyyMMdd. The office
                    ' is looked up from the list of the company's offices for this line's service
                    ' type.
                    If meisai.サービスコード = cV4_月間スケジュール55_介護医療院.Code移行定着支援加算 Then
                        ' #0118
                        ' #0126 【特要】移行定着支援加算の算定ルールに変更が合った際に請求データが出力されない
                        Dim S As [cCashJigyosyo] = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(meisai.strサービス種類))
                        項番18_摘要 = S.詳細_介護医療院_移行定着支援加算_開設日.ToString("yyyyMMdd")
                    End If
                End If

            ' The terminal-care codes of types 32 and 33 use the death date first and the
            ' discharge date second.
            Case en.伝送様式_タイプ.地域密着型老人福祉
                Select Case meisai.サービスコード
                    Case cV4_月間スケジュール32_認知GH.Code看取り介護加算１, cV4_月間スケジュール32_認知GH.Code看取り介護加算２, cV4_月間スケジュール32_認知GH.Code看取り介護加算３ _
                       , cV4_月間スケジュール33_特定施設.Code看取り介護加算１, cV4_月間スケジュール33_特定施設.Code看取り介護加算２, cV4_月間スケジュール33_特定施設.Code看取り介護加算３
                        ' If both dates are null, the remark keeps its earlier value.
                        If mAdo.isNullDate(i請求利用者データ.DB月単位情報_実績.ターミナルケア加算_死亡日) = False Then
                            項番18_摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(i請求利用者データ.DB月単位情報_実績.ターミナルケア加算_死亡日)
                        Else
                            If mAdo.isNullDate(i請求利用者データ.退所年月日) = False Then
                                項番18_摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(i請求利用者データ.退所年月日)
                            End If
                        End If
                End Select
        End Select

        項番18_摘要 = fc.s文字関係.DecodeChar(項番18_摘要, True)

    End Sub

    ''' <summary>
    ''' 全日程以外で、限度額超過する場合 ※予防から、通常介護に変更になった場合は、特別に考慮が必要
    ''' </summary>
    ''' <param name="meisai">明細</param>
    ''' <param name="i集計行">集計行</param>
    ''' <remarks></remarks>
    Private Sub calcサービス提供体制加算_限度額超過時(ByVal meisai As cV4_請求_基本 _
          , ByVal i集計行 As cV4_請求_基本)
        '   全日程以外で、限度額超過する場合
        If meisai.Is明細行の限度基準対象外サービス Then
            ' Stays 0 when nothing exceeds the limit, so the count and units below are then just
            ' recomputed.
            Dim tmp_Num As Integer = 0

            ' Example: 250 excess units over 100 discounted units gives 2.5, which rounds away
            ' from zero to 3 removed.
            If 0 < meisai.区分支給限度基準を超える単位数 Then
                '  明細　１行を前提とするので、摘要行は限度基準を超える単位数に加算していない.
                tmp_Num = CInt(Math.Round(meisai.区分支給限度基準を超える単位数 / meisai.割引考慮後のサービス単位数, MidpointRounding.AwayFromZero))
            End If
            項番10_日数または回数 -= tmp_Num
            項番14_サービス単位数 = (項番10_日数または回数 * 項番09_単位数)
            ' When i集計行 is Nothing, only this detail line is adjusted. Otherwise the same number
            ' of units is removed from the summary's in-limit total at index 0.
            If i集計行 IsNot Nothing Then
                ' Example: with tmp_Num 3 and 項番09 100, the count drops from 10 to 7, 項番14 becomes
                ' 700, and the summary's in-limit total loses 300. Items 15 to 17 are not changed.
                i集計行.公費含む種類支給限度基準内単位数(0) -= (tmp_Num * 項番09_単位数)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The actual service days are passed in because they are not known to this detail line.
    ''' </summary>
    Public Sub エラーチェック(ByVal i基本情報_サービス実日数 As Integer)
        ' Every message starts with this prefix, so the reader knows it came from the detail
        ' record.
        Const cPfx As String = "【明細情報】"

        ' サービス実日数が不明のため、ここで設定、設定はメインで行う
        mエラー情報 = New List(Of String)

        ' The identifier is set in the constructor, so this error only appears if Get交換識別番号
        ' returned "".
        If "" = 項番01_交換情報識別番号 Then
            mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF"))
        End If
        ' A value of 0 means the service month was never set.
        If 0 = 項番03_サービス提供年月 Then
            ' Set請求データから always assigns this value, so 0 only appears when the conversion of the
            ' claim month gives 0.
            mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " サービス提供年月が未設定")
        End If

        ' The office number is copied unchecked from the billing detail, so this is the only check
        ' on it.
        If "" = 項番04_事業所番号 Then
            mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("D0") & "事業所番号(項番04)未定義エラー")
        End If
        ' The insurer number must be exactly 6 characters and the insured number exactly 10.
        If ("" = 項番05_保険者番号) OrElse (6 <> Len(項番05_保険者番号)) Then
            ' In VB a Nothing string equals "" and has Len 0, so a missing number is caught here
            ' as well.
            mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("Q7") & " 番号：" & 項番05_保険者番号)
        End If
        If ("" = 項番06_被保険者番号) OrElse (10 <> Len(項番06_被保険者番号)) Then
            mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BR") & " 番号：" & 項番06_被保険者番号)
        End If

        ' The service type must appear in mCashManager.mServiceSyuruiCode. The message shows it
        ' converted with ToInt.
        If Not mCashManager.mServiceSyuruiCode.Contains(項番07_サービス種類コード) Then
            ' The raw code is tested against the list. Only the message uses the integer form.
            mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類：" & fc.ToInt(項番07_サービス種類コード, False))
        End If

        ' The service code comes straight from the billing detail, so it can arrive empty.
        If "" = 項番08_サービス項目コード Then
            mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " サービス項目コードが未設定")
        End If

        If isサービス単位数が０のケース() Then
            ' 共生型（短期）は０
            If 0 <> 項番09_単位数 Then
                ' The message joins the type, the code and the name saved in aサービス内容, so the line
                ' can be found.
                mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 単位数が「０」でない：" & 項番07_サービス種類コード & 項番08_サービス項目コード & " " & aサービス内容)
            End If
        Else
            ' Every other line needs a nonzero unit. A negative unit passes this check.
            If 0 = 項番09_単位数 Then
                mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 単位数が「０」")
            End If
        End If

        ' Each subsidy count is compared with the total count after the over-limit step. Example:
        ' a total of 10 with a subsidy-1 count of 12 raises E6.
        If 項番10_日数または回数 < 項番11_公費1_日数または回数 Then
            mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("E6") & " 公費1日数または回数が日数または回数よりも大きい： 日数または回数=" & 項番10_日数または回数 & " 公費1日数または回数=" & 項番11_公費1_日数または回数)
        End If
        If 項番10_日数または回数 < 項番12_公費2_日数または回数 Then
            mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("E6") & " 公費2日数または回数が日数または回数よりも大きい： 日数または回数=" & 項番10_日数または回数 & " 公費2日数または回数=" & 項番12_公費2_日数または回数)
        End If
        If 項番10_日数または回数 < 項番13_公費3_日数または回数 Then
            mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("E6") & " 公費3日数または回数が日数または回数よりも大きい： 日数または回数=" & 項番10_日数または回数 & " 公費3日数または回数=" & 項番13_公費3_日数または回数)
        End If
        ' The check compares the count against the actual service days passed in. Types 17 and 67
        ' report FB. The facility types report Y2 unless the item is in the exempt list.
        If i基本情報_サービス実日数 < 項番10_日数または回数 Then
            ' #0058
            If 項番07_サービス種類コード = "17" OrElse 項番07_サービス種類コード = "67" Then
                ' Types 17 and 67 get FB and skip the exempt list.
                mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("FB") & " 実日数 < 日数 ： 日数または回数=" & 項番10_日数または回数)
            Else
                Select Case 項番07_サービス種類コード
                    ' CStr(fc.特養版_サービス種類) puts the edition's own facility type into the same list
                    ' as the fixed codes.
                    Case "21", "22", "24", "25", "32", "33", "35", "37", CStr(fc.特養版_サービス種類), "52", "2A", "2B", "55"
                        ' Each clause reads "not (this type and this code)", so the error is
                        ' raised only when the line matches none of the exempt pairs. To exempt
                        ' another item, add one more clause in the same form.
                        If (項番07_サービス種類コード <> CStr(fc.特養版_サービス種類) OrElse cV4_月間スケジュール51_福祉施設.Code初期加算 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> CStr(fc.特養版_サービス種類) OrElse cV4_月間スケジュール51_福祉施設.Code外泊時費用 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "52" OrElse cV4_月間スケジュール52_保健施設.Code初期加算 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "52" OrElse cV4_月間スケジュール52_保健施設.Code外泊時費用 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "55" OrElse cV4_月間スケジュール55_介護医療院.Code初期加算 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "55" OrElse cV4_月間スケジュール55_介護医療院.Code外泊時費用 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "32" OrElse cV4_月間スケジュール32_認知GH.Code初期加算 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "37" OrElse cV4_月間スケジュール32_認知GH.Code初期加算 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "32" OrElse cV4_月間スケジュール32_認知GH.Code看取り介護加算１ <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "32" OrElse cV4_月間スケジュール32_認知GH.Code看取り介護加算２ <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "32" OrElse cV4_月間スケジュール32_認知GH.Code看取り介護加算３ <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "33" OrElse cV4_月間スケジュール33_特定施設.Code看取り介護加算１ <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "33" OrElse cV4_月間スケジュール33_特定施設.Code看取り介護加算２ <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "33" OrElse cV4_月間スケジュール33_特定施設.Code看取り介護加算３ <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "52" OrElse cV4_月間スケジュール52_保健施設.Codeターミナルケア加算１１ <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "52" OrElse cV4_月間スケジュール52_保健施設.Codeターミナルケア加算１２ <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "52" OrElse cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２１ <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "52" OrElse cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２２ <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "52" OrElse cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３１ <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "52" OrElse cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３２ <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> CStr(fc.特養版_サービス種類) OrElse cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ１ <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> CStr(fc.特養版_サービス種類) OrElse cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ２ <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> CStr(fc.特養版_サービス種類) OrElse cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ３ <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> CStr(fc.特養版_サービス種類) OrElse cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ１ <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> CStr(fc.特養版_サービス種類) OrElse cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ２ <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> CStr(fc.特養版_サービス種類) OrElse cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ３ <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "51" OrElse cV4_月間スケジュール51_福祉施設.Code療養食加算 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "52" OrElse cV4_月間スケジュール52_保健施設.Code療養食加算 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "54" OrElse cV4_月間スケジュール54_小規模特養.Code療養食加算 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "55" OrElse cV4_月間スケジュール55_介護医療院.Code療養食加算 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "21" OrElse cV4_月間スケジュール21_短期生活.Code療養食加算 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "24" OrElse cV4_月間スケジュール21_短期生活.Code療養食加算 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "22" OrElse cV4_月間スケジュール22_短期老健.Code療養食加算 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "25" OrElse cV4_月間スケジュール22_短期老健.Code療養食加算 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "2A" OrElse cV4_月間スケジュール2A_短期医療院.Code療養食加算 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "2B" OrElse cV4_月間スケジュール2A_短期医療院.Code療養食加算 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "51" OrElse cV4_月間スケジュール51_福祉施設.Code外泊時在宅サービス利用費用 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "52" OrElse cV4_月間スケジュール52_保健施設.Code外泊時在宅サービス利用費用 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "54" OrElse cV4_月間スケジュール54_小規模特養.Code外泊時在宅サービス利用費用 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "55" OrElse cV4_月間スケジュール55_介護医療院.Code試行的退所サービス費 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "55" OrElse cV4_月間スケジュール55_介護医療院.Code他科受診時費用 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "32" OrElse cV4_月間スケジュール32_認知GH.Code入院時費用 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "37" OrElse cV4_月間スケジュール32_認知GH.Code入院時費用 <> 項番08_サービス項目コード) _
                          AndAlso (項番07_サービス種類コード <> "33" OrElse cV4_月間スケジュール33_特定施設.Code入院時費用 <> 項番08_サービス項目コード) _
                        Then
                            ' Only lines of the listed facility types that match no exempt pair
                            ' reach this message.
                            mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("Y2") & " 実日数 < 日数 ： 日数または回数=" & 項番10_日数または回数)
                        End If
                End Select
            End If
        End If

        ' Math.Max(0, …) makes a negative 項番14 compare as 0. As a result, any positive subsidy
        ' units on a negative line are reported. Example: 項番14=-200 with 項番15=100 raises the
        ' error.
        If Math.Max(0, 項番14_サービス単位数) < 項番15_公費1_サービス単位数 Then
            ' Compares items 14 and 15 after both were set, packed and, for item 14, adjusted for
            ' the limit.
            mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 公費1対象単位数がサービス単位数よりも大きい： サービス単位数=" & 項番14_サービス単位数 & " 公費1単位数=" & 項番15_公費1_サービス単位数)
        End If
        If Math.Max(0, 項番14_サービス単位数) < 項番16_公費2_サービス単位数 Then
            mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 公費2対象単位数がサービス単位数よりも大きい： サービス単位数=" & 項番14_サービス単位数 & " 公費2単位数=" & 項番16_公費2_サービス単位数)
        End If
        If Math.Max(0, 項番14_サービス単位数) < 項番17_公費3_サービス単位数 Then
            mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 公費3対象単位数がサービス単位数よりも大きい： サービス単位数=" & 項番14_サービス単位数 & " 公費3単位数=" & 項番17_公費3_サービス単位数)
        End If


        ' --------------------------------------------------------------------------
        If "" = 項番18_摘要 Then
            '  摘要 短期集中リハビリ加算・認知症短期集中リハ加算摘要
            '  摘要 福祉用具貸与で特地加算
            Select Case 項番07_サービス種類コード
                ' These errors fire only when no remark was produced. Each one names the date or
                ' field that the remark should have held.
                Case "52"
                    Select Case 項番08_サービス項目コード
                        Case cV4_月間スケジュール52_保健施設.Code短期集中リハ加算
                            mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 短期集中リハビリ加算のリハビリ起算日が未設定")
                        Case cV4_月間スケジュール52_保健施設.Code認知症短期集中リハ加算
                            mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 認知症短期集中リハビリ加算のリハビリ起算日が未設定")
                    End Select
                Case "17", "67"
                    ' For types 17 and 67, codes above 8000 are treated as special-area additions,
                    ' and any other code means the product code is missing.
                    If 8000 < fc.ToInt(項番08_サービス項目コード, False) Then
                        mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 福祉用具貸与の特地加算の開始日付が未設定")
                    Else
                        mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 福祉用具貸与の商品コードが未設定")
                    End If
                Case "13"
                    ' The code is compared as a string, so it must match "7000" exactly.
                    If 項番08_サービス項目コード = "7000" Then
                        mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 訪問看護のターミナルケア加算の死亡日が未設定")
                    End If
                Case "14"
                    ' Compared as an integer, so any code above 5000 counts.
                    If fc.ToInt(項番08_サービス項目コード, False) > 5000 Then
                        mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 訪問リハビリの短期集中リハビリ加算の退院日が未設定")
                    End If
                Case "16"
                    ' The range 5602 to 5604 is inclusive.
                    If 5602 <= fc.ToInt(項番08_サービス項目コード, False) AndAlso fc.ToInt(項番08_サービス項目コード, False) <= 5604 Then
                        mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 通所リハビリの短期集中リハビリ加算の退院日が未設定")
                    End If
                ' Option rows of these types may leave the remark empty.
                Case "31", "34"
                    If mIs親の行 Then
                        mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 居宅療養管理指導の訪問日が未設定")
                    End If
                ' Types not matched above fall here. Only parent lines of the listed groups are
                ' reported.
                Case Else
                    If mIs親の行 Then
                        Select Case 項番07_サービス種類コード
                            ' The CStr of the edition's facility type lets that type share the
                            ' multi-bed reason check.
                            Case "21", "24", "22", "25", CStr(fc.特養版_サービス種類), "52", "2A", "2B", "55"
                                If PropIni.IsDebug請求_摘要理由エラーメッセージ抑止 = False Then
                                    ' The multi-bed reason error is suppressed when the 特養 edition
                                    ' service type is 54.
                                    If 54 <> fc.特養版_サービス種類 Then
                                        mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 多床室適用理由が未設定")
                                    End If
                                End If
                            ' Parent lines of these types must carry a breakdown remark.
                            Case "73", "75"
                                If mIs親の行 Then
                                    mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 小規模多機能居宅介護のサービス内訳が未設定")
                                End If
                        End Select
                    End If
            End Select


            ' Runs after the Select above, so a line can get a message from each. Within this
            ' chain, only the first matching condition adds one.
            If ("51" = 項番07_サービス種類コード AndAlso cV4_月間スケジュール51_福祉施設.Code配置医師緊急時対応加算１ = 項番08_サービス項目コード) _
              OrElse ("54" = 項番07_サービス種類コード AndAlso cV4_月間スケジュール54_小規模特養.Code配置医師緊急時対応加算１ = 項番08_サービス項目コード) _
              Then
                mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 配置医師緊急時対応加算１の摘要が未設定")
            ElseIf ("51" = 項番07_サービス種類コード AndAlso cV4_月間スケジュール51_福祉施設.Code配置医師緊急時対応加算２ = 項番08_サービス項目コード) _
              OrElse ("54" = 項番07_サービス種類コード AndAlso cV4_月間スケジュール54_小規模特養.Code配置医師緊急時対応加算２ = 項番08_サービス項目コード) _
              Then
                mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 配置医師緊急時対応加算２の摘要が未設定")
            ElseIf ("51" = 項番07_サービス種類コード AndAlso cV4_月間スケジュール51_福祉施設.Code褥瘡マネジメント加算 = 項番08_サービス項目コード) _
              OrElse ("54" = 項番07_サービス種類コード AndAlso cV4_月間スケジュール54_小規模特養.Code褥瘡マネジメント加算 = 項番08_サービス項目コード) _
              OrElse ("52" = 項番07_サービス種類コード AndAlso cV4_月間スケジュール52_保健施設.Code褥瘡マネジメント加算 = 項番08_サービス項目コード) _
              Then
                mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 褥瘡マネジメント加算の摘要が未設定")
            ElseIf ("52" = 項番07_サービス種類コード AndAlso cV4_月間スケジュール52_保健施設.Codeかかりつけ医連携薬剤調整加算 = 項番08_サービス項目コード) _
              Then
                mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " かかりつけ医連携薬剤調整加算の摘要が未設定")
            ElseIf ("55" = 項番07_サービス種類コード AndAlso cV4_月間スケジュール55_介護医療院.Code他科受診時費用 = 項番08_サービス項目コード) _
              Then
                mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 他科受診時費用の摘要が未設定")
            ElseIf ("55" = 項番07_サービス種類コード AndAlso cV4_月間スケジュール55_介護医療院.Code退所前訪問指導加算 = 項番08_サービス項目コード) _
              Then
                mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 退所前訪問指導加算の摘要が未設定")
            ElseIf ("55" = 項番07_サービス種類コード AndAlso cV4_月間スケジュール55_介護医療院.Code退所後訪問指導加算 = 項番08_サービス項目コード) _
              Then
                mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 退所後訪問指導加算の摘要が未設定")
            ElseIf ("55" = 項番07_サービス種類コード AndAlso cV4_月間スケジュール55_介護医療院.Code訪問看護指示加算 = 項番08_サービス項目コード) _
              Then
                mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 訪問看護指示加算の摘要が未設定")
            ElseIf ("55" = 項番07_サービス種類コード AndAlso cV4_月間スケジュール55_介護医療院.Code移行定着支援加算 = 項番08_サービス項目コード) _
              Then
                mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 移行定着支援加算の摘要が未設定")
            End If

        Else
            ' Once a remark exists, only the product code of types 17 and 67 and the short-stay
            ' reason "2" are checked.
            Select Case 項番07_サービス種類コード
                Case "17", "67"
                    ' #0059
                    If 20 < Len(項番18_摘要) Then
                        ' A product code longer than 20 characters is reported as B7, and the byte
                        ' check is skipped.
                        mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B7") & " 商品コード：" & 項番18_摘要)
                    Else
                        ' A mismatch between the character count and the count from
                        ' ByteLengthFromString rejects the product code.
                        If Len(項番18_摘要) <> fc.s文字関係.ByteLengthFromString(項番18_摘要) Then
                            mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BG") & " 商品コード：" & 項番18_摘要)
                        End If
                    End If
                Case Else
                    If mIs親の行 Then
                        Select Case 項番07_サービス種類コード
                            ' Only parent lines of the short-stay types check the reason value.
                            Case "21", "24", "22", "25", "2A", "2B"
                                ' On short-stay parent lines, the remark "2" is rejected.
                                If "2" = 項番18_摘要 Then
                                    mエラー情報.Add(cPfx & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " 多床室適用理由の誤り＜ショートステイで、2.制度改正前の入所による経過措置 項目は、なし＞")
                                End If
                        End Select
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Returns True only for the 共生型 service code under types 21 and 24. Both cases compare against
    ''' the type 21 schedule code.
    ''' </summary>
    Private Function isサービス単位数が０のケース() As Boolean
        ' The type is converted to an integer, so it matches whether the code holds "21" or "24".
        Select Case fc.ToInt(項番07_サービス種類コード, False)
            Case 21 ' (21=短期生活) 
                If cV4_月間スケジュール21_短期生活.Code共生型サービス = 項番08_サービス項目コード Then
                    Return True
                End If
            Case 24 ' (24=短期生活) 
                If cV4_月間スケジュール21_短期生活.Code共生型サービス = 項番08_サービス項目コード Then
                    Return True
                End If
        End Select
        Return False
    End Function


    ''' <summary>
    ''' Returns the record as a single line with no line terminator. The caller joins the lines.
    ''' </summary>
    Public Function Get伝送出力データ() As String
        ' {0} is always filled with an empty string. Text items are quoted, and the numeric items
        ' 9 to 17 are written unquoted.
        Const cFmt As String = "{0}" _
             & """{1}""" _
             & ",""{2}""" _
             & ",""{3}""" _
             & ",""{4}""" _
             & ",""{5}""" _
             & ",""{6}""" _
             & ",""{7}""" _
             & ",""{8}""" _
             & "," & "{9}" _
             & "," & "{10}" _
             & "," & "{11}" _
             & "," & "{12}" _
             & "," & "{13}" _
             & "," & "{14}" _
             & "," & "{15}" _
             & "," & "{16}" _
             & "," & "{17}" _
             & ",""{18}"""

        ' Counts use "00", so 7 becomes "07". Units go through f_edit数値_負の値あり, so 700 becomes
        ' "000700" and -700 becomes "-700". The remark is quoted but its inner quotes are not
        ' escaped.
        Dim ret As String
        ' 本文
        ret = String.Format(cFmt _
               , "" _
               , 項番01_交換情報識別番号 _
               , 項番02_レコード種別コード _
               , 項番03_サービス提供年月 _
               , 項番04_事業所番号 _
               , "00" & 項番05_保険者番号 _
               , 項番06_被保険者番号 _
               , 項番07_サービス種類コード _
               , 項番08_サービス項目コード _
               , f_edit数値_負の値あり(項番09_単位数, "0000") _
               , Format(項番10_日数または回数, "00") _
               , Format(項番11_公費1_日数または回数, "00") _
               , Format(項番12_公費2_日数または回数, "00") _
               , Format(項番13_公費3_日数または回数, "00") _
               , f_edit数値_負の値あり(項番14_サービス単位数, "000000") _
               , f_edit数値_負の値あり(項番15_公費1_サービス単位数, "000000") _
               , f_edit数値_負の値あり(項番16_公費2_サービス単位数, "000000") _
               , f_edit数値_負の値あり(項番17_公費3_サービス単位数, "000000") _
               , 項番18_摘要 _
             )

        ' The caller gets the formatted text only. The fields stay unchanged, so the method can be
        ' called again with the same result.
        Return ret
    End Function


    ''' <summary>
    ''' Negative values skip zero padding and are written with "#0". Example: -5 gives "-5", while
    ''' 42 with "0000" gives "0042".
    ''' </summary>
    Public Shared Function f_edit数値_負の値あり(ByVal i数値 As Integer _
        , ByVal iパターン As String) As String

        ' Zero is not negative, so it takes the pattern. 0 with "0000" gives "0000".
        If 0 > i数値 Then
            Return Format(i数値, "#0") '   負数は標準変換
        Else
            ' A value wider than the pattern keeps all its digits. 12345 with "0000" gives
            ' "12345".
            Return Format(i数値, iパターン)
        End If
    End Function
End Class
