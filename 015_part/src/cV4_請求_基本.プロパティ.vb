' Holds one row of a monthly care-insurance claim and classifies that row by its service type
' (サービス種類) and service code (サービスコード). Public fields carry the office details, unit counts,
' amounts and rates that fill the result table. Read-only properties compare the type and code
' with fixed literals or with codes held on the schedule classes, to mark option,
' regional-addition, terminal-care, out-of-limit and monthly-billed rows. Only the first error
' code reported is kept, and Edit_エラーメッセージ turns the row into a three-line message. Shared helpers
' map facility service types to special-fee codes and build the fixed choice lists for the
' 重度療養管理加算 summary text.
Imports FCLib

Partial Public Class cV4_請求_基本
    Inherits 施設版.cV4_提供票_月間DB_データ


#Region " プロパティ "

    ''' <summary>
    ''' Set請求_基本_エラーコード writes this field only while it still equals エラー_なし, so it holds the first
    ''' error reported for the row.
    ''' </summary>
    Public エラーコード As en.請求_基本_エラーコード

    ''' <summary>
    ''' aDebugデータ内容 reads this flag to tag the row as 【合計】 and to show its in-limit units.
    ''' </summary>
    Public Is合計行 As Boolean

    ''' <summary>
    ''' エラー行の時は、この行に内容が入る。
    ''' </summary>
    Public ErrMsg As String

    ''' <summary>
    ''' 同一区分支給限度基準関連を計算するためのキー。
    ''' (共有の利用者負担額を同じに出す為)
    ''' </summary>
    Public 利用提供票用集計キー As String

    ''' <summary>
    ''' 請求画面ではこれもとにソートする。
    ''' </summary>
    Public 画面表示用ソートキー As String

    Public 国保連請求用_事業所名 As String
    Public 国保連請求用_事業所郵便番号 As String
    Public 国保連請求用_事業所住所 As String
    Public 国保連請求用_事業所電話番号 As String
    Public 国保連請求用_事業所FAX番号 As String
    Public 提供票用_事業所名 As String
    Public サービス種類用_事業所名 As String
    Public 事業所番号 As String
    Public 地域区分 As String
    Public 事業区分 As String
    Public 種類23or26_施設区分 As String
    Public 事業所_割引率 As Double
    Public Is特地加算事業所 As Boolean
    Public サービス種類名称 As String
    Public サービス開始_日時 As DateTime
    Public サービス終了_日時 As DateTime
    Public 対象_XX_サービス提供体制強化 As String
    Public 対象_XX_中山間地域事業所 As String
    Public 対象_XX_中山間地域利用者 As String
    Public 対象_XX_若年性認知症利用者受入加算 As String
    Public 対象_XX_減算指定 As String
    Public 摘要 As String
    Public サービス実日数 As Integer
    Public 日割_月間リスト As String()
    Public 割引後単位数 As Integer
    Public 種類支給限度基準を超える単位数 As Integer
    Public 区分支給限度基準を超える単位数 As Integer
    Public 利用者全額負担分単位数 As Integer
    Public 単位数単価 As Integer
    Public 費用総額 As Integer
    Public 保険給付率 As Double
    Public Is生活保護単独受給者 As Boolean
    Public 保険給付額 As Integer
    Public 利用者負担額_保険対象分 As Integer
    Public 利用者負担額_全額自費分 As Integer
    Public 償還払い等での給付率0パーセントによる全額利用者負担金額 As Integer
    Public 福祉用具用_単価 As Integer
    Public 福祉用具用_特地加算のための運搬費 As Integer
    Public 福祉用具用_連番 As Integer
    Public 福祉用具用_商品コード As String
    Public 保険外_単価 As Integer
    ''' <summary>
    ''' Created with New at construction, so it is never Nothing on a fresh instance, unlike
    ''' 公費計算用_データ below, which stays Nothing until something assigns it.
    ''' </summary>
    Public 日付リスト As New c請求_基本.c請求_日付
    Public 予定_サービスした最初の日付 As Integer
    Public 実績_サービスした最初の日付 As Integer
    Public 公費計算用_データ As c請求_基本.c公費計算用_データ
    Public 保険外事業所名 As String

    ''' <summary>
    ''' A Shared field, so every instance sees the same array, and it starts as an empty array
    ''' rather than Nothing.
    ''' </summary>
    Private Shared mPublicFieldList As System.Reflection.FieldInfo() = {}
#End Region

    ''' <summary>
    ''' Shadows hides Object.ToString instead of overriding it. A call made through a variable typed
    ''' as Object or as the base class does not reach this method.
    ''' </summary>
    Public Shadows Function ToString() As String
        Return aDebugデータ内容
    End Function

    ''' <summary>
    ''' Adds to the base class text the first element (index 0) of each 公費含む array, the planned and
    ''' actual counts, and the units over the limit. IIf evaluates both branches, so each in-limit
    ''' value is read even when the flag in front of it is False.
    ''' </summary>
    Public Overrides ReadOnly Property aDebugデータ内容 As String
        Get
            Dim rtn As String
            rtn = MyBase.aDebugデータ内容
            rtn &= " "
            rtn &= Me.公費含む回数(0)  ' サマリーレコードに設定しているので、あり得る回数。表示用
            rtn &= "(予:" & Me.予定_実回数 & "/実:" & Me.実績_実回数 & ")"
            rtn &= " "
            rtn &= "サ単:" & Me.サービス単位数 & " 表示用:" & Me.公費含むサービス単位数_金額(0)
            rtn &= IIf(Me.Is合計行, "【合計】合計：" & Me.公費含む区分支給限度基準内単位数(0), "")
            rtn &= IIf(Me.Is明細行, "【明細】単位：" & Me.公費含む区分支給限度基準内単位数(0), "")
            rtn &= " ▽限度外▽：" & Me.公費含む区分支給限度対象外_単位数(0) & " ★超★：" & Me.区分支給限度基準を超える単位数

            Return rtn
        End Get
    End Property

#Region " 結果テーブル記入用の変数 "

    ''' <summary>
    ''' Keeps the first error only. For example, after a call with error A and then a call with
    ''' error B, the field still holds A, because the second call finds it no longer equal to
    ''' エラー_なし.
    ''' </summary>
    Sub Set請求_基本_エラーコード(ByVal errCode As en.請求_基本_エラーコード)
        If Me.エラーコード = en.請求_基本_エラーコード.エラー_なし Then
            Me.エラーコード = errCode
        End If
    End Sub

    ''' <summary>
    ''' Joins three parts with vbCr. The first is the service-type name with its number, or
    ''' "サービス種類不明：" plus the raw type when the lookup returns "". The second is the service period.
    ''' The third is the office number followed by the office's name for this service type.
    ''' </summary>
    Public Function Edit_エラーメッセージ() As String
        Dim ret As String = ""
        Dim wJigyosyo As cCashJigyosyo
        With Me
            ret = Getサービス種類名称(.strサービス種類, en.Getサービス種類名称_オプション.番号つき)
            If "" = ret Then
                ret = "サービス種類不明：" & .サービス種類
            End If
            ' A row with a scheduled period shows a Japanese-era start date and only the day of
            ' the end date. Any other row shows the start as date and time and the end as hours
            ' and minutes.
            If Me.Is期間あり_スケジュール Then
                ret = ret & vbCr & FCLib.fc.d日付関係.和暦YMD(.サービス開始_日時, False) & " ～ " & FCLib.fc.d日付関係.日付D_Int(.サービス終了_日時) & "日"
            Else
                ret = ret & vbCr & FCLib.fc.d日付関係.和暦YMDHM(.サービス開始_日時) & " ～ " & FCLib.fc.d日付関係.H時M分(.サービス終了_日時, False)
            End If
            ' The office is looked up in the cache by the row's FK_事業所, not taken from the 国保連請求用
            ' fields on this row.
            wJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(.FK_事業所)
            ret = ret & vbCr & wJigyosyo.事業所番号 & " " & wJigyosyo.GetKobetuMeisyo(.strサービス種類)
        End With
        Return ret
    End Function

#End Region

    ''' <summary> オプション行の時 True を返す。 </summary>
    Public ReadOnly Property Isオプション行() As Boolean
        Get
            ' InStr returns 0 when the code is absent from the list string, and it returns the
            ' start position when the code is "". The empty check therefore has to come first.
            ' Matching is by substring position inside the list string.
            If "" = サービスコード OrElse 0 >= InStr(オプション_サービスコード_リスト, サービスコード) Then
                Return False
            End If
            Return True
        End Get
    End Property

    Public ReadOnly Property Is特地加算行() As Boolean
        Get
            ' ToInt is called with False as its second argument. The row counts as an addition
            ' only for the integer types listed below.
            Dim wSyurui As Integer = FCLib.fc.ToInt(サービス種類, False)
            ' Types 11, 12, 13, 61, 62, 63 and 71 need the exact code "8000". Types 17 and 67
            ' accept any code that starts with "80", so "8001" matches there but not for type 11.
            If 11 = wSyurui OrElse 12 = wSyurui OrElse 13 = wSyurui OrElse 61 = wSyurui OrElse 62 = wSyurui OrElse 63 = wSyurui OrElse 71 = wSyurui Then
                If "8000" = サービスコード Then
                    Return True
                End If
            ElseIf 17 = wSyurui OrElse 67 = wSyurui Then
                If "80" = Mid(サービスコード, 1, 2) Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property Is共生型サービス行() As Boolean
        Get
            Return c請求_共生型.Is共生型サービス(intサービス種類, サービスコード)
        End Get
    End Property

    Public ReadOnly Property Is介護職員処遇改善加算行() As Boolean
        Get
            Return c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(strサービス種類, サービスコード)
        End Get
    End Property

    Public ReadOnly Property Is特地加算行か介護職員処遇改善加算行() As Boolean
        Get
            Return Is特地加算行 OrElse Is介護職員処遇改善加算行
        End Get
    End Property

    ''' <summary>
    ''' True for 処遇改善 addition rows and for detail rows whose service falls outside the limit check.
    ''' Every other row returns False.
    ''' </summary>
    Public ReadOnly Property Is限度基準対象外_データ() As Boolean
        Get
            With Me
                If Is介護職員処遇改善加算行 Then
                    Return True
                ElseIf Is明細行の限度基準対象外サービス Then
                    Return True
                End If
            End With
            Return False
        End Get
    End Property

    Public ReadOnly Property Is明細行の限度基準対象外サービス() As Boolean
        Get
            Return check明細行の限度基準対象外サービス(strサービス種類, サービスコード)
        End Get
    End Property

    ''' <summary>
    ''' Takes the type as Object and compares it through ToString, so the integer 22 and the string
    ''' "22" both match. A Nothing type throws at ToString. The サービス提供体制強化 check runs first. After
    ''' it, types 22 and 25 are tested against the short-stay geriatric-facility emergency codes,
    ''' and types 2A and 2B against the short-stay medical-institution emergency code.
    ''' </summary>
    Public Shared Function check明細行の限度基準対象外サービス(ByVal syuuri As Object, ByVal serviceCode As String) As Boolean
        If サービス提供体制強化加算コード.Isサービス提供体制強化加算_限度額管理対象外(syuuri, serviceCode) Then
            Return True
        End If
        If "22" = syuuri.ToString() OrElse "25" = syuuri.ToString() Then
            If cV4_月間スケジュール22_短期老健.Code緊急時治療管理１ = serviceCode OrElse cV4_月間スケジュール22_短期老健.Code緊急時治療管理２ = serviceCode Then
                Return True
            End If
        ElseIf "2A" = syuuri.ToString() OrElse "2B" = syuuri.ToString() Then
            If cV4_月間スケジュール2A_短期医療院.Code緊急時治療管理 = serviceCode OrElse cV4_月間スケジュール2A_短期医療院.Code緊急時治療管理 = serviceCode Then
                Return True
            End If
        End If
        Return False
    End Function

    Public ReadOnly Property Is小規模多機能_初期加算_スケジュール() As Boolean
        Get
            ' True only for a type 73 or 75 row whose code is "6300".
            Return (73 = FCLib.fc.ToInt(サービス種類, False) OrElse 75 = FCLib.fc.ToInt(サービス種類, False)) AndAlso "6300" = サービスコード
        End Get
    End Property

    Public ReadOnly Property Is夜間訪問_基本_スケジュール() As Boolean
        Get
            ' True only for a type 71 row whose code is "1111".
            Return 71 = FCLib.fc.ToInt(サービス種類, False) AndAlso "1111" = サービスコード
        End Get
    End Property

    Public ReadOnly Property Is保険外サービス() As Boolean
        Get
            ' Type 99 marks a service outside insurance.
            Return 99 = FCLib.fc.ToInt(サービス種類, False)
        End Get
    End Property

    Public ReadOnly Property Is請求_月単位_サービス() As Boolean
        Get
            Dim wSyurui As Integer = FCLib.fc.ToInt(サービス種類, False)
            ' Types 61, 65, 66, 73 and 75 are billed per month. Type 71 is billed per month only
            ' with code 1111 or 2111.
            If 61 = wSyurui OrElse 65 = wSyurui OrElse 66 = wSyurui OrElse 73 = wSyurui OrElse 75 = wSyurui OrElse
                (71 = wSyurui AndAlso ("1111" = サービスコード OrElse "2111" = サービスコード)) Then
                ' Daily proration overrides the monthly rule. For example, a type 73 row with
                ' Is加減算M_日割 set returns False.
                If Is加減算M_日割 Then
                    Return False
                End If
                Return True
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property Is自社サービス() As Boolean
        Get
            ' An empty result means no own office is registered for this service type, and the row
            ' is then not the company's own. Otherwise FK_事業所 has to equal the whole string
            ' returned.
            If "" <> mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(strサービス種類) Then
                If FK_事業所 = mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(strサービス種類) Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property Is緊急時治療管理() As Boolean
        Get
            ' Types 22, 25 and 52 are matched against the two emergency codes defined on the type
            ' 52 schedule class. Types 2A, 2B and 55 are matched by their string form against the
            ' type 55 and type 2A codes.
            If 22 = intサービス種類 OrElse 25 = intサービス種類 OrElse 52 = intサービス種類 Then
                If サービスコード = cV4_月間スケジュール52_保健施設.Code緊急時治療管理１ OrElse サービスコード = cV4_月間スケジュール52_保健施設.Code緊急時治療管理２ Then
                    Return True
                End If
            ElseIf "2A" = strサービス種類 OrElse "2B" = strサービス種類 OrElse "55" = strサービス種類 Then
                If サービスコード = cV4_月間スケジュール55_介護医療院.Code緊急時治療管理 OrElse
                    サービスコード = cV4_月間スケジュール2A_短期医療院.Code緊急時治療管理 OrElse
                    サービスコード = cV4_月間スケジュール2A_短期医療院.Code緊急時治療管理 Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property Is所定疾患療養費() As Boolean
        Get
            ' Only type 52 rows can carry the 所定疾患施設療養費 codes Ⅰ and Ⅱ.
            If 52 = intサービス種類 Then
                If サービスコード = cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅰ OrElse サービスコード = cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅱ Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property Is特別療養費() As Boolean
        Get
            ' The code is compared with the special-fee code built for the row's own type. For
            ' example, a type 25 row must carry "B025". Types outside both groups return False
            ' without building a code.
            If 22 = intサービス種類 OrElse 25 = intサービス種類 OrElse 52 = intサービス種類 Then
                If サービスコード = Code老健_特別療養費(intサービス種類) Then
                    Return True
                End If
            ElseIf "2A" = strサービス種類 OrElse "2B" = strサービス種類 OrElse "55" = strサービス種類 Then
                If サービスコード = Code介護医療院_特別診療費(strサービス種類) Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Compares through ToString, so 22 and "22" both give "B022", 25 gives "B025" and 52 gives
    ''' "B052". Any other type gives "".
    ''' </summary>
    Public Shared ReadOnly Property Code老健_特別療養費(ByVal iサービス種類 As Object) As String
        Get
            If "22" = iサービス種類.ToString() Then
                Return "B022"
            ElseIf "25" = iサービス種類.ToString() Then
                Return "B025"
            ElseIf "52" = iサービス種類.ToString() Then
                Return "B052"
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Compares strings as given: "2A" gives "B02A", "2B" gives "B02B" and "55" gives "B055".
    ''' Anything else gives "".
    ''' </summary>
    Public Shared ReadOnly Property Code介護医療院_特別診療費(ByVal iサービス種類 As String) As String
        Get
            If "2A" = iサービス種類 Then
                Return "B02A"
            ElseIf "2B" = iサービス種類 Then
                Return "B02B"
            ElseIf "55" = iサービス種類 Then
                Return "B055"
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property Is特定治療費() As Boolean
        Get
            ' Same pattern as Is特別療養費 but with the C-prefixed treatment codes. For example, a type
            ' 52 row must carry "C052".
            If 22 = intサービス種類 OrElse 25 = intサービス種類 OrElse 52 = intサービス種類 Then
                If サービスコード = Code老健_特定治療(intサービス種類) Then
                    Return True
                End If
            ElseIf "2A" = strサービス種類 OrElse "2B" = strサービス種類 OrElse "55" = strサービス種類 Then
                If サービスコード = Code介護医療院_特定治療(strサービス種類) Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Works through ToString like Code老健_特別療養費 and returns "C022", "C025" or "C052", or "" for any
    ''' other type.
    ''' </summary>
    Public Shared ReadOnly Property Code老健_特定治療(ByVal iサービス種類 As Object) As String
        Get
            If "22" = iサービス種類.ToString() Then
                Return "C022"
            ElseIf "25" = iサービス種類.ToString() Then
                Return "C025"
            ElseIf "52" = iサービス種類.ToString() Then
                Return "C052"
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Maps "2A", "2B" and "55" to "C02A", "C02B" and "C055", and anything else to "".
    ''' </summary>
    Public Shared ReadOnly Property Code介護医療院_特定治療(ByVal iサービス種類 As String) As String
        Get
            If "2A" = iサービス種類 Then
                Return "C02A"
            ElseIf "2B" = iサービス種類 Then
                Return "C02B"
            ElseIf "55" = iサービス種類 Then
                Return "C055"
            Else
                Return ""
            End If
        End Get
    End Property


    '----------------------------------------------------------------
    ' 摘要文字列 
    '----------------------------------------------------------------

    Public Shared Function f_Make重度療養管理加算_摘要(Optional ByVal isショートステイ用 As Boolean = True) As List(Of FCLib.cComboData)
        Dim ret As New List(Of cComboData)

        ' The full nine-item list. It is used as is for short stay when the build is not the 介護医療院
        ' version.
        Dim myリスト As String() =
            {
                "イ.常時頻回の喀痰吸引を実施している状態",
                "ロ.呼吸障害等により人工呼吸器を使用している状態",
                "ハ.中心静脈注射を実施している状態",
                "ニ.人工腎臓を実施しており、かつ、重篤な合併症を有する状態",
                "ホ.重篤な心機能障害、呼吸障害等により常時モニター測定を実施している状態",
                "ヘ.障害程度等級表の４級以上、かつ、ストーマの処置を実施している状態",
                "ト.経鼻胃管や胃瘻等の経腸栄養が行われている状態",
                "チ.褥瘡に対する治療を実施している状態",
                "リ.気管切開が行われている状態"
            }
        ' The 介護医療院 build replaces the list with six items whatever isショートステイ用 says.
        If FCLib.fc.Is介護医療院版 Then
            myリスト =
            {
                "イ.常時頻回の喀痰吸引を実施している状態",
                "ロ.呼吸障害等により人工呼吸器を使用している状態",
               "ハ.中心静脈栄養を実施しており、かつ、強心薬等の薬剤を投与している状態",
               "ニ.人工腎臓を実施しており、かつ、重篤な合併症を有する状態",
               "ホ.重篤な心機能障害、呼吸障害等により常時モニター測定を実施している状態",
               "ヘ.障害程度等級表の４級以上、かつ、ストーマの処置を実施している状態"
            }
        Else
            If isショートステイ用 Then
                '' ショートステイ用の時は 、配列を変更する必要はない
            Else
                ' The non-short-stay list is re-lettered, so a letter means a different state per
                ' list. Here ロ is 人工腎臓, while in the nine-item list ロ is 人工呼吸器.
                myリスト =
            {
                "イ.常時頻回の喀痰吸引を実施している状態",
                "ロ.人工腎臓を実施しており、かつ、重篤な合併症を有する状態",
                "ハ.障害程度等級表の４級以上、かつ、ストーマの処置を実施している状態"
            }
            End If

        End If

        ' A blank pair goes first, so the result has one entry more than the list. For example,
        ' the non-short-stay case returns four entries. Each item is paired with its first
        ' character, its kana letter.
        ret.Add(New FCLib.cComboData("", ""))
        For Each s As String In myリスト
            ret.Add(New FCLib.cComboData(s, Mid(s, 1, 1)))
        Next
        Return ret
    End Function


    ''' <summary>
    ''' Returns how many terminal-care or end-of-life units to bill for this row in the target
    ''' month. It asks Calcターミナケア加算期間 for counts per tier and then picks element 1, 2 or 3 according
    ''' to which tiered code the row carries.
    ''' </summary>
    Private Shared Function get回数_ターミナルケア加算(
                                ByVal iスケジュール As cV4_請求_基本,
                                ByVal iDB提供票_リスト As List(Of cV4_提供票_月間DB_データ),
                                ByVal iターミナルケア開始日 As DateTime,
                                ByVal iターミナルケア終了日 As DateTime,
                                ByVal i死亡日 As DateTime,
                                i対象年月 As Integer) As Integer
        With iスケジュール
            Dim 対象年月Date1, 対象年月Date2 As Date
            Dim itmp As List(Of Integer)
            Dim dummy As Date

            対象年月Date1 = FCLib.fc.d日付関係.西暦YM_Int2Date月初(i対象年月)
            対象年月Date2 = FCLib.fc.d日付関係.西暦YM_Int2Date月末(i対象年月)
            ' The death date's year-month integer has to equal i対象年月. Every other month returns 0
            ' before any count is computed.
            If FCLib.fc.d日付関係.西暦YM_Int(i死亡日) <> i対象年月 Then
                '■ 死亡日の属する「利用月」以外は請求しない。
                Return 0
            End If
            dummy = Nothing
            ' Index 0 of the returned list is never read here. Only tiers 1 to 3 are used.
            itmp = cV4_請求_月単位情報.Calcターミナケア加算期間(iスケジュール.FK_利用者,
                                                    i対象年月, iDB提供票_リスト, iターミナルケア開始日, iターミナルケア終了日,
                                                    i死亡日, dummy)

            ' Each type has its own code set. Type 52 pairs two codes per tier (１１/１２ give tier
            ' 1), and for 特養 the Ⅰ and Ⅱ codes share tiers. Math.Max turns a negative count into
            ' 0, so a count of -1 bills nothing. An unmatched type or code falls through to return
            ' 0.
            If 32 = .intサービス種類 Then
                If cV4_月間スケジュール32_認知GH.Code看取り介護加算１ = .サービスコード Then
                    Return Math.Max(0, itmp(1))
                ElseIf cV4_月間スケジュール32_認知GH.Code看取り介護加算２ = .サービスコード Then
                    Return Math.Max(0, itmp(2))
                ElseIf cV4_月間スケジュール32_認知GH.Code看取り介護加算３ = .サービスコード Then
                    Return Math.Max(0, itmp(3))
                End If
            ElseIf fc_.特定施設版_サービス種類 = .intサービス種類 Then
                If cV4_月間スケジュール33_特定施設.Code看取り介護加算１ = .サービスコード Then
                    Return Math.Max(0, itmp(1))
                ElseIf cV4_月間スケジュール33_特定施設.Code看取り介護加算２ = .サービスコード Then
                    Return Math.Max(0, itmp(2))
                ElseIf cV4_月間スケジュール33_特定施設.Code看取り介護加算３ = .サービスコード Then
                    Return Math.Max(0, itmp(3))
                End If
            ElseIf 52 = .intサービス種類 Then
                If cV4_月間スケジュール52_保健施設.Codeターミナルケア加算１１ = .サービスコード OrElse cV4_月間スケジュール52_保健施設.Codeターミナルケア加算１２ = .サービスコード Then
                    Return Math.Max(0, itmp(1))
                ElseIf cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２１ = .サービスコード OrElse cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２２ = .サービスコード Then
                    Return Math.Max(0, itmp(2))
                ElseIf cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３１ = .サービスコード OrElse cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３２ = .サービスコード Then
                    Return Math.Max(0, itmp(3))
                End If
            ElseIf fc.特養版_サービス種類 = .intサービス種類 Then
                '' 特養
                If cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ１ = .サービスコード OrElse cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ１ = .サービスコード Then
                    Return Math.Max(0, itmp(1))
                ElseIf cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ２ = .サービスコード OrElse cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ２ = .サービスコード Then
                    Return Math.Max(0, itmp(2))
                ElseIf cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ３ = .サービスコード OrElse cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ３ = .サービスコード Then
                    Return Math.Max(0, itmp(3))
                End If
            End If
        End With
        Return 0
    End Function

    ''' <summary>
    ''' Recognises exactly the codes that get回数_ターミナルケア加算 maps to a tier, for the same four service
    ''' types.
    ''' </summary>
    Public ReadOnly Property Isターミナルケア加算() As Boolean
        Get
            If 32 = intサービス種類 Then
                If cV4_月間スケジュール32_認知GH.Code看取り介護加算１ = サービスコード OrElse
                    cV4_月間スケジュール32_認知GH.Code看取り介護加算２ = サービスコード OrElse
                    cV4_月間スケジュール32_認知GH.Code看取り介護加算３ = サービスコード Then
                    Return True
                End If
            End If
            If fc_.特定施設版_サービス種類 = intサービス種類 Then
                If cV4_月間スケジュール33_特定施設.Code看取り介護加算１ = サービスコード OrElse
                    cV4_月間スケジュール33_特定施設.Code看取り介護加算２ = サービスコード OrElse
                    cV4_月間スケジュール33_特定施設.Code看取り介護加算３ = サービスコード Then
                    Return True
                End If
            End If
            If 52 = intサービス種類 Then
                If cV4_月間スケジュール52_保健施設.Codeターミナルケア加算１１ = サービスコード OrElse
                     cV4_月間スケジュール52_保健施設.Codeターミナルケア加算１２ = サービスコード OrElse
                     cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２１ = サービスコード OrElse
                     cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２２ = サービスコード OrElse
                     cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３１ = サービスコード OrElse
                     cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３２ = サービスコード Then
                    Return True
                End If
            End If
            If fc.特養版_サービス種類 = intサービス種類 Then
                If cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ１ = サービスコード OrElse
                        cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ２ = サービスコード OrElse
                        cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ３ = サービスコード OrElse
                        cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ１ = サービスコード OrElse
                        cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ２ = サービスコード OrElse
                        cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ３ = サービスコード Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property


End Class
