''' <summary>
''' Builds one month's billing schedule entry for short-term stay (service type 21, or its
''' preventive variant). It marks every service day with the base service code plus the add-on codes
''' that the caller's flags select. The long constructor passes facility data to the base and checks
''' care level, facility and service days. It then picks the base code through ServiceCodeManager
''' (the 24 routine when the inherited service type is preventive), looks up its name and units, and
''' walks days 1 to 31 calling Set日付. The Shared Code fields are read both in that loop and in
''' MakeオプションコードList, so both see whatever values those fields hold at call time; Cloneスケジュール copies
''' instance state through a reflection list cached on first use.
''' </summary>
Public Class cV4_月間スケジュール21_短期生活
    Inherits cV4_請求_基本
    Public Shared ReadOnly Property SERVICE_TYPE As String = "21" ' a property: the clone below copies every public field

    '必要な越えが出たらどんどん追加してください

    Public Shared Code機能訓練体制加算 As String
    ''' <summary>
    ''' Each Code field is Shared, so all instances see one value; the "Code" name prefix is also
    ''' what makes Cloneスケジュール skip these fields.
    ''' </summary>
    Public Shared Code看護体制加算Ⅰ As String
    Public Shared Code看護体制加算Ⅱ As String
    Public Shared Code看護体制加算Ⅲイ As String
    Public Shared Code看護体制加算Ⅲロ As String
    Public Shared Code看護体制加算Ⅳイ As String
    Public Shared Code看護体制加算Ⅳロ As String
    Public Shared Code夜勤職員配置加算Ⅰ As String
    Public Shared Code夜勤職員配置加算Ⅱ As String
    Public Shared Code夜勤職員配置加算Ⅲ As String
    Public Shared Code夜勤職員配置加算Ⅳ As String
    Public Shared Code認知症緊急対応加算 As String
    Public Shared Code若年性認知症利用者受入加算 As String
    Public Shared Code送迎加算 As String
    Public Shared Code療養食加算 As String
    Public Shared Code在宅中重度者受入加算１ As String
    Public Shared Code在宅中重度者受入加算２ As String
    Public Shared Code在宅中重度者受入加算３ As String
    Public Shared Code在宅中重度者受入加算４ As String
#Region "サービス提供体制強化加算"
    ''' <summary>
    ''' 要介護の加算
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Codeサービス提供体制加算Ⅰイ As String
    Public Shared Codeサービス提供体制加算Ⅰロ As String
    Public Shared Codeサービス提供体制加算Ⅱ As String
    ''' <summary>
    ''' 要支援者にかかる
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Codeサービス提供体制加算Ⅲ As String
#End Region
    Public Shared Code緊急短期入所受入加算 As String
#Region "介護職員処遇改善加算"
    Public Shared Code介護職員処遇改善加算Ⅰ As String
    Public Shared Code介護職員処遇改善加算Ⅱ As String
    Public Shared Code介護職員処遇改善加算Ⅲ As String
    Public Shared Code介護職員処遇改善加算Ⅳ As String
    Public Shared Code介護職員処遇改善加算Ⅴ As String

    Public Shared Code介護職員処遇改善加算Ⅰ_H2903 As String
    Public Shared Code介護職員処遇改善加算Ⅱ_H2903 As String
    Public Shared Code介護職員処遇改善加算Ⅲ_H2903 As String
    Public Shared Code介護職員処遇改善加算Ⅳ_H2903 As String

#End Region

    Public Shared Code個別機能訓練加算 As String
    Public Shared Code医療連携強化加算 As String
    Public Shared Code長期利用減算 As String
    Public Shared Code共生型サービス As String
    Public Shared Code生活相談員配置等加算 As String
    Public Shared Code生活機能向上連携加算１ As String
    Public Shared Code生活機能向上連携加算２ As String
    Public Shared Code認知症専門ケア加算Ⅰ As String
    Public Shared Code認知症専門ケア加算Ⅱ As String
    ''' <summary>
    ''' An instance field whose name does not start with "Code", so Cloneスケジュール copies it; the
    ''' constructor fills it from i医療連携強化加算_摘要.
    ''' </summary>
    Public 医療連携強化加算_摘要 As String = ""

    ''' <summary>
    ''' When isErrAssertなし is True, the first problem sets ErrMsg and returns at once with no days
    ''' filled; when False, problems are recorded through Set請求_基本_エラーコード and building continues.
    ''' iサービス日List is read at indexes 1 to 31 with index 0 ignored, so it needs at least 32
    ''' elements. i送迎 is matched by substring, and the other string settings are converted with
    ''' FCLib.fc.ToInt.
    ''' </summary>
    Public Sub New(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean _
                   , i更新キー As String, iメインKey As String, i利用者Key As String, i対象年月 As Integer _
                   , ByVal iCash事業所情報 As cCashJigyosyo _
                   , i公費リスト As List(Of c請求_公費情報) _
                   , iサービス日List As Boolean() _
                   , i対象日_要介護度 As String _
                   , i居住の種類 As String _
                   , i機能訓練 As Boolean _
                   , i在宅中重度者受入 As Boolean _
                   , i療養食 As Boolean _
                   , i送迎 As String, i看護体制加算1 As Boolean _
                   , i看護体制加算2 As Boolean, i看護体制加算3 As Boolean _
                   , i看護体制加算4 As Boolean _
                   , i夜勤職員配置加算 As String _
                   , i認知症行動心理症状緊急対応 As Boolean _
                   , i30日超過 As Boolean _
                   , i定員超過 As String _
                   , i夜勤勤務条件基準外 As Boolean _
                   , iユニットケア体制未整備 As Boolean _
                   , iサービス提供体制強化加算 As String _
                   , iIs若年性認知症受入加算 As Boolean _
                   , i摘要理由 As String _
                   , i緊急短期入所受入加算 As Boolean _
                   , i個別機能訓練加算 As Boolean _
                   , i医療連携強化加算 As Boolean _
                   , i長期利用減算 As Boolean _
                   , i医療連携強化加算_摘要 As String _
                   , ByVal i生活相談員配置等加算 As Boolean _
                   , ByVal i認知症専門ケア加算 As String _
                   )
        '★生活相談員配置等加算
        MyBase.New(i更新キー, iメインKey, i利用者Key, i対象年月,
                   iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分, iCash事業所情報.GetMeisyoByService, iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称, iCash事業所情報.住所_郵便番号, _
                   iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, iCash事業所情報.TEL, iCash事業所情報.FAX _
                 , iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号) _
                 , i定員超過 _
                 , iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号) _
                 , False _
                 , False _
                 , iサービス提供体制強化加算 _
                 , iIs若年性認知症受入加算 _
                 , "" _
                 , iサービス種類_番号
                   )
        Dim strサービス種類名称 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)

        Me.開始時間 = ""
        Me.終了時間 = ""


        ' Order matters: "送迎" contains both 送 and 迎, so it is tested first. After that, text
        ' containing 迎 maps to pickup only and text containing 送 to drop-off only; text with
        ' neither stays なし.
        Dim S2 As FCLib.en.送迎加算_タイプ = FCLib.en.送迎加算_タイプ.なし
        If InStr(i送迎, "送迎") > 0 Then
            S2 = FCLib.en.送迎加算_タイプ.送迎あり
        ElseIf InStr(i送迎, "迎") > 0 Then
            S2 = FCLib.en.送迎加算_タイプ.迎えのみあり
        ElseIf InStr(i送迎, "送") > 0 Then
            S2 = FCLib.en.送迎加算_タイプ.送りのみあり
        End If
        ' The note is stored as 摘要 and also passed, together with the plan/actual flag, to
        ' set__対象_入所_短期系_適用理由.
        Me.摘要 = i摘要理由
        Me.set__対象_入所_短期系_適用理由(iプランまたは実績, i摘要理由)
        Me.医療連携強化加算_摘要 = i医療連携強化加算_摘要

        Dim strServiceCodeName As String = "" 'サービスコード名称
        Dim strServiceCode As String = "" 'サービスコード
        Dim strMojiretsu_Nanido As String = ""
        Dim intTanni As Integer = 0
        Dim intRow As Integer

        ' Cleared first; every later assignment to ErrMsg is followed by Exit Sub, so an empty
        ' ErrMsg after construction means no early return happened.
        ErrMsg = ""

        '--------------------------------------------------------------
        '要介護状態区分の桁数によるエラーチェック
        '--------------------------------------------------------------
        If 施設版.cV4_請求_基本.Is予防サービス種類(intサービス種類) = False And i対象日_要介護度 <> "経過介護" And i対象日_要介護度 <> "要介護１" And i対象日_要介護度 <> "要介護２" And i対象日_要介護度 <> "要介護３" And i対象日_要介護度 <> "要介護４" And i対象日_要介護度 <> "要介護５" Then
            ' Only non-preventive types are checked. The level must equal 経過介護 or 要介護１ to 要介護５
            ' (full-width digits); anything else, including empty, is flagged but does not stop
            ' construction.
            Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)
        End If
        ' The comparison binds before the assignment, so this is True when PK_サービス事業者 is empty.
        Dim b事業所未入力 As Boolean = "" = iCash事業所情報.PK_サービス事業者
        Dim bサービス開始日時未入力 As Boolean = True
        ' Scans days 1 to 31 for any True; a month with no service day is treated as a missing
        ' start date.
        For intRow = 1 To 31
            If iサービス日List(intRow) = True Then
                bサービス開始日時未入力 = False
                Exit For
            End If
        Next
        ' In this mode the facility check wins over the day check, because the first failure
        ' returns.
        If isErrAssertなし = True Then
            If b事業所未入力 = True Then
                ErrMsg = "事業所を指定してください"
                Exit Sub
            End If
            If bサービス開始日時未入力 = True Then
                ErrMsg = "開始日を指定してください"
                Exit Sub
            End If

        Else
            If b事業所未入力 = True Then
                Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
            End If
            If bサービス開始日時未入力 = True Then
                Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            End If


        End If

        Dim i対象年月_date As Date
        ' Converts the integer year-month to the first day of that month, which is the date used
        ' for the master lookup below.
        i対象年月_date = FCLib.fc.d日付関係.西暦YM_Int2Date月初(i対象年月)

        ' Preventive types use Get_24_ServiceCode with the 介護予防短期生活 facility settings and the
        ' preventive option list; all others use Get_21_ServiceCode with the 短期生活 settings.
        ' Results are read back from strServiceCodeName, strServiceCode and strMojiretsu_Nanido.
        If 施設版.cV4_請求_基本.Is予防サービス種類(intサービス種類) = True Then
            施設版.ServiceCodeManager.Get_24_ServiceCode(Me.サービス開始_日時, i居住の種類, Me.対象_XX_減算指定, i対象日_要介護度, i夜勤勤務条件基準外, iユニットケア体制未整備 _
                                            , strServiceCodeName, strServiceCode, strMojiretsu_Nanido _
                                            , iCash事業所情報.詳細_介護予防短期生活_施設区分, iCash事業所情報.詳細_介護予防短期生活_施設区分_ユニット型 _
                                            , iCash事業所情報.詳細_介護予防短期生活_ユニットケア体制 _
                                            , iCash事業所情報.詳細_介護予防短期生活_職員欠員, iCash事業所情報.詳細_介護予防短期生活_夜間勤務条件)
            Me.オプション_サービスコード_リスト = cV4_月間スケジュール21_短期生活.MakeオプションコードList(True, iCash事業所情報)
            ' The 処遇改善 code list for this service type and month is appended after a vbCr, the
            ' same separator MakeオプションコードList uses.
            Me.オプション_サービスコード_リスト = Me.オプション_サービスコード_リスト & vbCr & 処遇改善加算コードリスト.GetInstance.make処遇改善加算コードリスト(iサービス種類_番号, i対象年月)
        Else

            施設版.ServiceCodeManager.Get_21_ServiceCode(Me.サービス開始_日時, i居住の種類, Me.対象_XX_減算指定, i対象日_要介護度, i夜勤勤務条件基準外, iユニットケア体制未整備 _
                                            , strServiceCodeName, strServiceCode, strMojiretsu_Nanido _
                                            , iCash事業所情報.詳細_短期生活_施設区分, iCash事業所情報.詳細_短期生活_施設区分_ユニット型 _
                                            , iCash事業所情報.詳細_短期生活_ユニットケア体制 _
                                            , iCash事業所情報.詳細_短期生活_職員欠員, iCash事業所情報.詳細_短期生活_夜間勤務条件)
            Me.オプション_サービスコード_リスト = cV4_月間スケジュール21_短期生活.MakeオプションコードList(False, iCash事業所情報)
            Me.オプション_サービスコード_リスト = Me.オプション_サービスコード_リスト & vbCr & 処遇改善加算コードリスト.GetInstance.make処遇改善加算コードリスト(iサービス種類_番号, i対象年月)
        End If

        ' A message from the code lookup aborts only in isErrAssertなし mode. Otherwise it is not
        ' acted on here, and only an empty code or a failed master lookup raises an error code.
        If isErrAssertなし = True And strMojiretsu_Nanido <> "" Then
            ErrMsg = strMojiretsu_Nanido
            Exit Sub
        Else

            If "" = strServiceCode Then
                Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
            End If
            Me.サービスコード名称 = strServiceCodeName
            If True = i30日超過 Then
                ' The "30日超" prefix goes onto the stored name before the master lookup. That
                ' lookup reuses strServiceCodeName, so Me.サービスコード名称 keeps the name chosen here.
                Me.サービスコード名称 = "30日超" & strServiceCodeName
            End If
            Me.サービスコード = strServiceCode
            施設版.ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(i対象年月_date, Me.サービス種類 & strServiceCode, strServiceCodeName, intTanni)
            ' The master key is サービス種類 concatenated with the code. An empty name or zero units
            ' after the lookup each set their own error code, but サービス単位数 is still assigned.
            If "" = strServiceCodeName Then
                Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
            End If
            If 0 = intTanni Then
                Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
            End If
            Me.サービス単位数 = intTanni


            For intRow = 1 To 31
                If iサービス日List(intRow) = True Then
                    ' Each service day is written first with an empty code string, before any
                    ' add-on code for that day.
                    Me.Set日付(iプランまたは実績, intRow, 1, "")


                    ' Transport is counted per run of consecutive days: the first day of a run
                    ' counts pickup and the last counts drop-off. For example, days 3 to 5 with
                    ' 送迎あり give 1 on day 3 and on day 5 and nothing on day 4, while a lone day 10
                    ' gets the value 2 in a single call. With 迎えのみ only day 3 gets it; with 送りのみ
                    ' only day 5.
                    If FCLib.en.送迎加算_タイプ.なし <> S2 Then
                        Dim bPrev空 As Boolean = False, bNext空 As Boolean = False
                        ' OrElse short-circuits, so index intRow-1 is read only from day 2 on, and
                        ' intRow+1 only up to day 30.
                        If intRow = 1 OrElse Not iサービス日List(intRow - 1) Then
                            bPrev空 = True
                        End If
                        If intRow = 31 OrElse Not iサービス日List(intRow + 1) Then
                            bNext空 = True
                        End If
                        If bPrev空 AndAlso bNext空 AndAlso S2 = FCLib.en.送迎加算_タイプ.送迎あり Then
                            Me.Set日付(iプランまたは実績, intRow, 2, Code送迎加算)
                            GoTo LABEL_i送迎End
                        End If
                        If bPrev空 Then
                            If S2 = FCLib.en.送迎加算_タイプ.迎えのみあり OrElse S2 = FCLib.en.送迎加算_タイプ.送迎あり Then
                                Me.Set日付(iプランまたは実績, intRow, 1, Code送迎加算)
                                GoTo LABEL_i送迎End
                            End If
                        End If
                        If bNext空 Then
                            If S2 = FCLib.en.送迎加算_タイプ.送りのみあり OrElse S2 = FCLib.en.送迎加算_タイプ.送迎あり Then
                                Me.Set日付(iプランまたは実績, intRow, 1, Code送迎加算)
                            End If
                        End If
' The jumps here skip the later checks, so a day that is both first and last records 送迎加算 through
' one call only.
LABEL_i送迎End:
                    End If
                    ' Written on every service day, but the value depends only on S2, so each
                    ' write is the same.
                    Me.対象_短期系_送迎区分 = IIf(S2 = FCLib.en.送迎加算_タイプ.迎えのみあり, "2.迎え", IIf(S2 = FCLib.en.送迎加算_タイプ.送りのみあり, "3.送り", IIf(S2 = FCLib.en.送迎加算_タイプ.送迎あり, "4.送迎", "1.なし")))

                    If i機能訓練 = True Then
                        Me.Set日付(iプランまたは実績, intRow, 1, Code機能訓練体制加算)
                    End If

                    If i療養食 = True Then
                        Me.Set日付(iプランまたは実績, intRow, 1, Code療養食加算)
                    End If

                    If i看護体制加算1 = True Then
                        Me.Set日付(iプランまたは実績, intRow, 1, Code看護体制加算Ⅰ)
                    End If

                    If i看護体制加算2 = True Then
                        Me.Set日付(iプランまたは実績, intRow, 1, Code看護体制加算Ⅱ)
                    End If

                    ' The variant depends on the facility's 詳細_短期生活_定員数区分: "2" picks ロ and any
                    ' other value picks イ; the same rule applies to Ⅳ below.
                    If i看護体制加算3 = True Then
                        '2016/03/二次改定
                        Me.Set日付(iプランまたは実績, intRow, 1, If(iCash事業所情報.詳細_短期生活_定員数区分 = "2", Code看護体制加算Ⅲロ, Code看護体制加算Ⅲイ))
                    End If
                    If i看護体制加算4 = True Then
                        '2016/03/二次改定
                        Me.Set日付(iプランまたは実績, intRow, 1, If(iCash事業所情報.詳細_短期生活_定員数区分 = "2", Code看護体制加算Ⅳロ, Code看護体制加算Ⅳイ))
                    End If

                    '[共通] 在宅中重度者受入加算
                    If i在宅中重度者受入 Then
                        ' All four levels are first written with 0 for this day; the branches
                        ' below then write exactly one of them with 1.
                        Me.Set日付(iプランまたは実績, intRow, 0, Code在宅中重度者受入加算１)
                        Me.Set日付(iプランまたは実績, intRow, 0, Code在宅中重度者受入加算２)
                        Me.Set日付(iプランまたは実績, intRow, 0, Code在宅中重度者受入加算３)
                        Me.Set日付(iプランまたは実績, intRow, 0, Code在宅中重度者受入加算４)

                        ' Flags Ⅰ or Ⅲ count as staffing 1, and Ⅱ or Ⅳ as staffing 2. For example,
                        ' Ⅲ alone gives 加算１, Ⅱ with Ⅲ gives 加算３, and none of the four gives 加算４.
                        Dim b看護職員配置1 As Boolean = If(i看護体制加算1 = False AndAlso i看護体制加算3 = False, False, True)
                        Dim b看護職員配置2 As Boolean = If(i看護体制加算2 = False AndAlso i看護体制加算4 = False, False, True)

                        If b看護職員配置1 = True AndAlso b看護職員配置2 = False Then
                            Me.Set日付(iプランまたは実績, intRow, 1, Code在宅中重度者受入加算１)
                        ElseIf b看護職員配置1 = False AndAlso b看護職員配置2 = True Then
                            Me.Set日付(iプランまたは実績, intRow, 1, Code在宅中重度者受入加算２)
                        ElseIf b看護職員配置1 = True AndAlso b看護職員配置2 = True Then
                            Me.Set日付(iプランまたは実績, intRow, 1, Code在宅中重度者受入加算３)
                        Else
                            Me.Set日付(iプランまたは実績, intRow, 1, Code在宅中重度者受入加算４)
                        End If
                    End If

                    '[共通] 夜勤職員配置加算
                    Select Case FCLib.fc.ToInt(i夜勤職員配置加算, False)
                        ' The residence type string is converted and compared with ユニット型Ⅰ個室. At or
                        ' above it, setting Ⅰ uses Code夜勤職員配置加算Ⅱ and setting Ⅱ uses Ⅳ; below it
                        ' they use Ⅰ and Ⅲ. Any other setting value adds nothing.
                        Case FCLib.en.夜勤職員配置加算.Ⅰ
                            If FCLib.fc.ToInt(i居住の種類, False) >= FCLib.en.居住の種類.ユニット型Ⅰ個室 Then
                                Me.Set日付(iプランまたは実績, intRow, 1, Code夜勤職員配置加算Ⅱ)
                            Else
                                Me.Set日付(iプランまたは実績, intRow, 1, Code夜勤職員配置加算Ⅰ)
                            End If

                        Case FCLib.en.夜勤職員配置加算.Ⅱ
                            If FCLib.fc.ToInt(i居住の種類, False) >= FCLib.en.居住の種類.ユニット型Ⅰ個室 Then
                                Me.Set日付(iプランまたは実績, intRow, 1, Code夜勤職員配置加算Ⅳ)
                            Else
                                Me.Set日付(iプランまたは実績, intRow, 1, Code夜勤職員配置加算Ⅲ)
                            End If

                    End Select
                    '[共通] 認知症緊急対応加算
                    If i認知症行動心理症状緊急対応 = True Then
                        Me.Set日付(iプランまたは実績, intRow, 1, Code認知症緊急対応加算)
                    End If
                    '[共通] 緊急短期入所受入加算
                    If i緊急短期入所受入加算 Then
                        Me.Set日付(iプランまたは実績, intRow, 1, Code緊急短期入所受入加算)
                    End If
                    '[共通] 若年性認知症入所者受入加算
                    If Is若年性認知症利用者受入加算 = True Then
                        ' Reads the inherited Is若年性認知症利用者受入加算 member, not the parameter
                        ' iIs若年性認知症受入加算, which this class only passes to the base constructor.
                        Me.Set日付(iプランまたは実績, intRow, 1, Code若年性認知症利用者受入加算)
                    End If

                    'サービス提供体制加算Ⅰイ
                    If FCLib.fc.ToInt(iサービス提供体制強化加算, False) = FCLib.en.サービス提供体制加算区分.Ⅰイ Then
                        ' The setting string is converted again for each of the four comparisons;
                        ' a value equal to none of the four enum members adds no code.
                        Me.Set日付(iプランまたは実績, intRow, 1, Codeサービス提供体制加算Ⅰイ)
                    End If
                    'サービス提供体制加算Ⅰロ
                    If FCLib.fc.ToInt(iサービス提供体制強化加算, False) = FCLib.en.サービス提供体制加算区分.Ⅰロ Then
                        Me.Set日付(iプランまたは実績, intRow, 1, Codeサービス提供体制加算Ⅰロ)
                    End If
                    'サービス提供体制加算Ⅱ
                    If FCLib.fc.ToInt(iサービス提供体制強化加算, False) = FCLib.en.サービス提供体制加算区分.Ⅱ Then
                        Me.Set日付(iプランまたは実績, intRow, 1, Codeサービス提供体制加算Ⅱ)
                    End If
                    'サービス提供体制加算Ⅲ
                    If FCLib.fc.ToInt(iサービス提供体制強化加算, False) = FCLib.en.サービス提供体制加算区分.Ⅲ Then
                        Me.Set日付(iプランまたは実績, intRow, 1, Codeサービス提供体制加算Ⅲ)
                    End If


                    '118: 個別機能訓練加算
                    If i個別機能訓練加算 = True Then
                        Me.Set日付(iプランまたは実績, intRow, 1, Code個別機能訓練加算)
                    End If


                    '[125 通所共用] 医療連携強化加算 
                    If i医療連携強化加算 = True Then
                        Me.Set日付(iプランまたは実績, intRow, 1, Code医療連携強化加算)
                    End If

                    '[共通] 長期利用減算   => 単位数が異なります
                    If i長期利用減算 = True Then
                        ' Written through the same call as the add-ons, so the reduction is told
                        ' apart only by its code.
                        Me.Set日付(iプランまたは実績, intRow, 1, Code長期利用減算)
                    End If

                    '生活相談員配置等加算
                    If i生活相談員配置等加算 Then
                        Me.Set日付(iプランまたは実績, intRow, 1, Code生活相談員配置等加算)
                    End If


                    Select Case FCLib.fc.ToInt(i認知症専門ケア加算, False)
                        ' Only the converted values 2 and 3 add a code, giving Ⅰ and Ⅱ
                        ' respectively; every other value adds nothing.
                        Case 2
                            Me.Set日付(iプランまたは実績, intRow, 1, Code認知症専門ケア加算Ⅰ)
                        Case 3
                            Me.Set日付(iプランまたは実績, intRow, 1, Code認知症専門ケア加算Ⅱ)

                    End Select


                End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' Returns the Shared Code values joined by vbCr. The preventive list leaves out the nursing,
    ''' 在宅中重度者, emergency short stay, 医療連携, 長期利用 and night staffing codes. A Code field holding
    ''' Nothing contributes an empty line, since &amp; treats Nothing as an empty string.
    ''' </summary>
    Public Shared Function MakeオプションコードList(ByVal is予防 As Boolean, iCash事業所情報 As cCashJigyosyo) As String
        'grep で "＠算定コード＠"って検索したらいろいろ見つかります
        '新しいコードは、Shared Code？ ＝ で追加してください
        If is予防 Then
            Return cV4_月間スケジュール21_短期生活.Code共生型サービス & vbCr &
            cV4_月間スケジュール21_短期生活.Code送迎加算 & vbCr &
            cV4_月間スケジュール21_短期生活.Code療養食加算 & vbCr &
            cV4_月間スケジュール21_短期生活.Code機能訓練体制加算 & vbCr &
            cV4_月間スケジュール21_短期生活.Code認知症緊急対応加算 & vbCr &
            cV4_月間スケジュール21_短期生活.Code若年性認知症利用者受入加算 & vbCr &
            cV4_月間スケジュール21_短期生活.Code個別機能訓練加算 & vbCr &
            cV4_月間スケジュール21_短期生活.Code生活相談員配置等加算 & vbCr &
            cV4_月間スケジュール21_短期生活.Code認知症専門ケア加算Ⅰ & vbCr &
            cV4_月間スケジュール21_短期生活.Code認知症専門ケア加算Ⅱ & vbCr &
            cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅰイ & vbCr &
            cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅰロ & vbCr &
            cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅱ & vbCr &
            cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅲ
        Else
            Return cV4_月間スケジュール21_短期生活.Code共生型サービス & vbCr &
            cV4_月間スケジュール21_短期生活.Code送迎加算 & vbCr &
            cV4_月間スケジュール21_短期生活.Code療養食加算 & vbCr &
            cV4_月間スケジュール21_短期生活.Code機能訓練体制加算 & vbCr &
            cV4_月間スケジュール21_短期生活.Code看護体制加算Ⅰ & vbCr &
            cV4_月間スケジュール21_短期生活.Code看護体制加算Ⅱ & vbCr &
            cV4_月間スケジュール21_短期生活.Code看護体制加算Ⅲイ & vbCr &
            cV4_月間スケジュール21_短期生活.Code看護体制加算Ⅲロ & vbCr &
            cV4_月間スケジュール21_短期生活.Code看護体制加算Ⅳイ & vbCr &
            cV4_月間スケジュール21_短期生活.Code看護体制加算Ⅳロ & vbCr &
            cV4_月間スケジュール21_短期生活.Code認知症緊急対応加算 & vbCr &
            cV4_月間スケジュール21_短期生活.Code若年性認知症利用者受入加算 & vbCr &
            cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算１ & vbCr &
            cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算２ & vbCr &
            cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算３ & vbCr &
            cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算４ & vbCr &
            cV4_月間スケジュール21_短期生活.Code緊急短期入所受入加算 & vbCr &
            cV4_月間スケジュール21_短期生活.Code個別機能訓練加算 & vbCr &
            cV4_月間スケジュール21_短期生活.Code医療連携強化加算 & vbCr &
            cV4_月間スケジュール21_短期生活.Code長期利用減算 & vbCr &
            cV4_月間スケジュール21_短期生活.Code夜勤職員配置加算Ⅰ & vbCr &
            cV4_月間スケジュール21_短期生活.Code夜勤職員配置加算Ⅱ & vbCr &
            cV4_月間スケジュール21_短期生活.Code夜勤職員配置加算Ⅲ & vbCr &
            cV4_月間スケジュール21_短期生活.Code夜勤職員配置加算Ⅳ & vbCr &
            cV4_月間スケジュール21_短期生活.Code生活相談員配置等加算 & vbCr &
            cV4_月間スケジュール21_短期生活.Code認知症専門ケア加算Ⅰ & vbCr &
            cV4_月間スケジュール21_短期生活.Code認知症専門ケア加算Ⅱ & vbCr &
            cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅰイ & vbCr &
            cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅰロ & vbCr &
            cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅱ & vbCr &
            cV4_月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅲ

        End If

    End Function


    ''' <summary>
    ''' Builds the object from stored monthly data; all the work is done by the base constructor.
    ''' </summary>
    Public Sub New(ByVal i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)

    End Sub
    ''' <summary>
    ''' Private and parameterless, with Nothing passed to the base; within this class it gives
    ''' MyPublicFieldList and Cloneスケジュール a blank instance.
    ''' </summary>
    Private Sub New()
        MyBase.New(Nothing)
    End Sub

    Public Shared ReadOnly Property MyPublicFieldList As System.Reflection.FieldInfo()
        Get
            ' The empty array from the initializer has UBound -1, so the first call reflects once
            ' and later calls reuse the cached array. GetFields returns public instance and static
            ' fields, including the Shared Code fields.
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = New cV4_月間スケジュール21_短期生活().GetType.GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property
    Private Shared mPublicFieldList As System.Reflection.FieldInfo() = New System.Reflection.FieldInfo() {}

    Public Shared Function Cloneスケジュール(ByVal orgInstance As cV4_月間スケジュール21_短期生活) As cV4_月間スケジュール21_短期生活
        Dim rtn As New cV4_月間スケジュール21_短期生活
        Dim p As System.Reflection.FieldInfo
        ' Fields whose names start with "code" in any letter case are skipped, which excludes
        ' every Shared Code field. All other public fields, inherited ones included, are copied
        ' value by value, so a reference-typed field ends up pointing at the same object as in
        ' orgInstance.
        For Each p In MyPublicFieldList
            With p
                If "code" <> (LCase(Mid(.Name, 1, 4))) Then
                    .SetValue(rtn, .GetValue(orgInstance))
                End If
            End With
        Next
        Return rtn
    End Function

End Class
