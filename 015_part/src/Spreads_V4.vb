' Builds one resident's monthly billing schedule for a service type 51 welfare facility, and
' copies such schedules. The long constructor first checks its inputs. It then asks
' ServiceCodeManager for the base service code from the month, the residence type and the facility
' details, and looks up that code's name and unit count. Last, it marks every checked day with the
' base service and each enabled add-on through Set日付. Add-on codes are read from the shared Code
' fields, which every instance shares. Cloneスケジュール copies the other public fields by reflection
' onto a bare instance made with the private parameterless constructor.
Partial Public Class cV4_月間スケジュール51_福祉施設
    Inherits cV4_請求_基本
    ''' <summary>
    ''' Because it is a property and not a field, GetFields does not return it, so it never reaches
    ''' the clone loop.
    ''' </summary>
    Public Shared ReadOnly Property SERVICE_TYPE As String = "51" ' a property: the clone below copies every public field

    ''' <summary>
    ''' Shared add-on service codes. Nothing in this class assigns them, so each instance reads
    ''' whatever values they hold when it is constructed. Cloneスケジュール skips them because of their
    ''' Code prefix.
    ''' </summary>
    Public Shared Code準ユニットケア加算 As String
    Public Shared Code個別機能訓練加算 As String
    Public Shared Code常勤医師配置加算 As String
    Public Shared Code精神科医療養指導加算 As String
    Public Shared Code障害者生活支援体制加算Ⅰ As String
    Public Shared Code障害者生活支援体制加算Ⅱ As String
    Public Shared Code外泊時費用 As String
    Public Shared Code初期加算 As String
    Public Shared Code退所時相談援助加算 As String
    Public Shared Code退所前連携加算 As String
    Public Shared Code栄養マネジメント加算 As String
    Public Shared Code経口移行加算 As String
    Public Shared Code経口維持加算Ⅰ As String
    Public Shared Code経口維持加算Ⅱ As String
    Public Shared Code療養食加算 As String
    Public Shared Code看取り介護加算Ⅰ１ As String
    Public Shared Code看取り介護加算Ⅰ２ As String
    Public Shared Code看取り介護加算Ⅰ３ As String
    Public Shared Code看取り介護加算Ⅱ１ As String
    Public Shared Code看取り介護加算Ⅱ２ As String
    Public Shared Code看取り介護加算Ⅱ３ As String
    Public Shared Code在宅復帰支援機能加算 As String
    Public Shared Code在宅入所相互利用加算 As String
    Public Shared Code夜勤職員配置加算Ⅰ１ As String
    Public Shared Code夜勤職員配置加算Ⅰ２ As String
    Public Shared Code夜勤職員配置加算Ⅱ１ As String
    Public Shared Code夜勤職員配置加算Ⅱ２ As String
    Public Shared Code夜勤職員配置加算Ⅲ１ As String
    Public Shared Code夜勤職員配置加算Ⅲ２ As String
    Public Shared Code夜勤職員配置加算Ⅳ１ As String
    Public Shared Code夜勤職員配置加算Ⅳ２ As String
    Public Shared Code口腔衛生管理体制加算 As String
    Public Shared Code日常生活継続支援加算１ As String
    Public Shared Code日常生活継続支援加算２ As String
    Public Shared Code認知症専門ケア加算Ⅰ As String
    Public Shared Code認知症専門ケア加算Ⅱ As String
    Public Shared Code看護体制加算Ⅰ１ As String
    Public Shared Code看護体制加算Ⅰ２ As String
    Public Shared Code看護体制加算Ⅱ１ As String
    Public Shared Code看護体制加算Ⅱ２ As String
    Public Shared Code若年性認知症受入加算 As String
    Public Shared Codeサービス提供体制加算Ⅰイ As String
    Public Shared Codeサービス提供体制加算Ⅰロ As String
    Public Shared Codeサービス提供体制加算Ⅱ As String
    Public Shared Codeサービス提供体制加算Ⅲ As String
    Public Shared Code退所前訪問相談援助加算 As String
    Public Shared Code退所後訪問相談援助加算 As String
    Public Shared Code口腔衛生管理加算 As String
    Public Shared Code認知症緊急対応加算 As String
    Public Shared Code介護職員処遇改善加算Ⅰ As String
    Public Shared Code介護職員処遇改善加算Ⅱ As String
    Public Shared Code介護職員処遇改善加算Ⅲ As String
    Public Shared Code介護職員処遇改善加算Ⅳ As String
    Public Shared Code介護職員処遇改善加算Ⅴ As String
    Public Shared Code介護職員処遇改善加算Ⅰ_H2903 As String
    Public Shared Code介護職員処遇改善加算Ⅱ_H2903 As String
    Public Shared Code介護職員処遇改善加算Ⅲ_H2903 As String
    Public Shared Code介護職員処遇改善加算Ⅳ_H2903 As String
    Public Shared Code外泊時在宅サービス利用費用 As String
    Public Shared Code再入所時栄養連携加算 As String
    Public Shared Code低栄養リスク改善加算 As String
    Public Shared Code配置医師緊急時対応加算１ As String
    Public Shared Code配置医師緊急時対応加算２ As String
    Public Shared Code褥瘡マネジメント加算 As String
    Public Shared Code排せつ支援加算 As String
    Public Shared Code生活機能向上連携加算１ As String
    Public Shared Code生活機能向上連携加算２ As String

    ''' <summary>
    ''' Cache for MyPublicFieldList. It starts as an empty array, so UBound returns -1 and the first
    ''' read fills it.
    ''' </summary>
    Private Shared mPublicFieldList() As Reflection.FieldInfo = {}

    ''' <summary>
    ''' Flags starting with "is" turn add-ons on or off. String arguments such as i看護体制加算 hold
    ''' numeric levels read with FCLib.fc.ToInt, and a value that no branch tests adds nothing. When
    ''' isErrAssertなし is True, a problem sets ErrMsg and returns early. Otherwise problems are
    ''' recorded as error codes and the build continues.
    ''' </summary>
    Public Sub New(iプランまたは実績 As FCLib.en.プランまたは実績, iサービス種類_番号 As Integer, isErrAssertなし As Boolean, i更新キー As String, iメインKey As String, i利用者Key As String, i対象年月 As Integer, iCash事業所情報 As cCashJigyosyo, i公費リスト As List(Of c請求_公費情報), iサービス日List() As Boolean, i旧措置 As String, i対象日_要介護度 As String, i居住の種類 As String, i減算区分 As String, is夜間勤務条件 As Boolean, isユニットケア未体制 As Boolean, is外泊時費用 As Boolean, is初期加算 As Boolean, is個別機能訓練加算 As Boolean, is常勤医師配置加算 As Boolean, i看護体制加算 As String, i認知症専門ケア加算 As String, i夜勤職員配置加算 As String, is栄養マネジメント加算 As Boolean, is口腔衛生管理加算 As Boolean, is経口移行加算 As Boolean, i経口維持加算 As String, is療養食加算 As Boolean, is在宅復帰支援機能加算 As Boolean, is在宅入所相互利用加算 As Boolean, is日常生活継続支援加算 As Boolean, is身体拘束廃止未実施減算 As Boolean, is退所前後訪問指導加算 As Boolean, is退所時相談援助加算 As Boolean, is退所前連携加算 As Boolean, is若年性認知症利用者受入加算 As Boolean, iサービス提供体制強化加算 As String, i看取り介護加算 As String, is精神科医療養指導加算 As Boolean, is障害者生活支援体制加算 As Boolean, is準ユニットケア加算 As Boolean, i摘要理由 As String)
        ' Passes the facility's identity, its address joined from four parts, and its per-service
        ' discount and special-area values to the base. The service-type number goes last, as a
        ' string.
        MyBase.New(i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分, iCash事業所情報.GetMeisyoByService(), iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称, iCash事業所情報.住所_郵便番号, iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, iCash事業所情報.TEL, iCash事業所情報.FAX, iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), i減算区分, iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), False, False, "", False, "", CStr(iサービス種類_番号))

        Dim strサービス種類名称 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)
        Dim is事業所未指定 As Boolean
        Dim is開始日未指定 As Boolean
        Dim strサービス名称 As String
        Dim strErrMsg As String
        Dim strサービスコード As String
        Dim int単位数 As Integer
        Dim dt対象日 As DateTime
        Dim strユニットケア体制 As String
        Dim str夜間勤務条件 As String
        Dim intDay As Integer
        Dim intServiceDay As Integer
        Dim str施設区分 As String

        With Me
            .開始時間 = ""
            .終了時間 = ""
            .摘要 = i摘要理由
            .set__対象_入所_短期系_適用理由(iプランまたは実績, i摘要理由)

            strサービス名称 = ""
            strサービスコード = ""
            strErrMsg = ""
            int単位数 = 0
            ErrMsg = ""

            ' Only 経過介護 and 要介護１ to ５ pass this check. Any other text, including an empty string,
            ' records the care-level error but does not stop construction.
            If i対象日_要介護度 <> "経過介護" And i対象日_要介護度 <> "要介護１" And i対象日_要介護度 <> "要介護２" And i対象日_要介護度 <> "要介護３" And i対象日_要介護度 <> "要介護４" And i対象日_要介護度 <> "要介護５" Then
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)
            End If

            ' An empty facility PK means no facility was chosen.
            is事業所未指定 = ("" = iCash事業所情報.PK_サービス事業者)
            is開始日未指定 = True
            ' Only indexes 1 to 31 are read, so iサービス日List needs an upper bound of at least 31.
            For intDay = 1 To 31
                If iサービス日List(intDay) Then
                    is開始日未指定 = False
                    Exit For
                End If
            Next

            ' In ErrMsg mode the first missing item returns at once, leaving the service code,
            ' units and days unset. In the other mode both problems are recorded and building goes
            ' on.
            If isErrAssertなし Then
                If is事業所未指定 Then
                    ErrMsg = "事業所を指定してください"
                    Exit Sub
                End If
                If is開始日未指定 Then
                    ErrMsg = "開始日を指定してください"
                    Exit Sub
                End If
            Else
                If is事業所未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
                If is開始日未指定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            End If

            ' Converts the year-month integer to the first day of that month. Both code lookups
            ' below use this date.
            dt対象日 = FCLib.fc.d日付関係.西暦YM_Int2Date月初(i対象年月)

            ' These labels are passed to Get_51_ServiceCode: the night-work flag picks the 減算型
            ' label over 基準型, and the unit-care label is empty unless unit care is flagged as
            ' unavailable.
            str夜間勤務条件 = "1.基準型"
            If is夜間勤務条件 Then str夜間勤務条件 = "6.減算型"

            strユニットケア体制 = ""
            If isユニットケア未体制 Then strユニットケア体制 = "1.対応不可"

            ' The results come back in strサービス名称, strサービスコード and strErrMsg, which are read below.
            ' The facility's category, unit-type category, staff shortage, unit care and multi-bed
            ' date also shape the code.
            ServiceCodeManager.Get_51_ServiceCode(dt対象日, i居住の種類, i旧措置, i減算区分, str夜間勤務条件, i対象日_要介護度, strユニットケア体制, strサービス名称, strサービスコード, strErrMsg, iCash事業所情報.詳細_福祉施設_施設区分, iCash事業所情報.詳細_福祉施設_施設区分_ユニット型, iCash事業所情報.詳細_福祉施設_職員欠員, iCash事業所情報.詳細_福祉施設_ユニットケア体制, iCash事業所情報.詳細_福祉施設_多床室設置基準日)

            ' Add-ons offered for manual selection, joined with vbCr. The list is built even when
            ' a lookup error is about to end construction.
            .オプション_サービスコード_リスト = Code外泊時費用 & vbCr &
                                                Code外泊時在宅サービス利用費用 & vbCr &
                                                Code初期加算 & vbCr &
                                                Code栄養マネジメント加算 & vbCr &
                                                Code療養食加算 & vbCr &
                                                Code経口移行加算 & vbCr &
                                                Code経口維持加算Ⅰ & vbCr &
                                                Code経口維持加算Ⅱ & vbCr &
                                                Code若年性認知症受入加算 & vbCr &
                                                Code個別機能訓練加算 & vbCr &
                                                Code退所前訪問相談援助加算 & vbCr &
                                                Code退所後訪問相談援助加算 & vbCr &
                                                Code退所時相談援助加算 & vbCr &
                                                Code退所前連携加算 & vbCr &
                                                Code在宅復帰支援機能加算 & vbCr &
                                                Code在宅入所相互利用加算 & vbCr &
                                                Code認知症緊急対応加算 & vbCr &
                                                Code口腔衛生管理加算 & vbCr &
                                                Code再入所時栄養連携加算 & vbCr &
                                                Code低栄養リスク改善加算 & vbCr &
                                                Code排せつ支援加算

            ' Only a detail value of 2 offers the two emergency-doctor codes. Any other value
            ' leaves them out, and the same rule holds for the pressure-ulcer code below.
            If FCLib.fc.ToInt(iCash事業所情報.詳細_福祉施設_配置医師緊急時対応加算, False) = 2 Then
                .オプション_サービスコード_リスト &= vbCr & Code配置医師緊急時対応加算１ & vbCr & Code配置医師緊急時対応加算２
            End If
            If FCLib.fc.ToInt(iCash事業所情報.詳細_福祉施設_褥瘡マネジメント加算, False) = 2 Then
                .オプション_サービスコード_リスト &= vbCr & Code褥瘡マネジメント加算
            End If

            ' Ancillary defaults come from the cached initial-value data for this service type.
            .付帯_サービスコード_リスト = mCashManager.m初期値情報.Get付帯サービス初期値_コードリスト(intサービス種類)

            ' Residence type 1 adds a private-room fee and 2 a multi-bed fee; other values add
            ' none. The same string is searched for ユ further down to pick the unit-type facility
            ' category.
            If 1 = FCLib.fc.ToInt(i居住の種類, False) Then
                .Add付帯サービス_居住費(en.居住の種類.個室)
            ElseIf 2 = FCLib.fc.ToInt(i居住の種類, False) Then
                .Add付帯サービス_居住費(en.居住の種類.多床室)
            End If

            ' A lookup error ends construction only in ErrMsg mode. In the other mode an empty
            ' code is recorded as an error and is still stored.
            If isErrAssertなし And strErrMsg <> "" Then
                ErrMsg = strErrMsg
                Exit Sub
            End If

            If "" = strサービスコード Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)

            .サービスコード名称 = strサービス名称
            .サービスコード = strサービスコード

            ' The master is keyed by サービス種類 followed by the code. strサービス名称 is overwritten here
            ' and used only for the check, so サービスコード名称 keeps the name from Get_51_ServiceCode.
            ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(dt対象日, .サービス種類 & strサービスコード, strサービス名称, int単位数)
            If "" = strサービス名称 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
            ' Zero units counts as a failed lookup, and the zero is still stored.
            If 0 = int単位数 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
            .サービス単位数 = int単位数

            ' For each checked day, a call with an empty code marks the base service, and each
            ' enabled add-on adds its own mark for the same day.
            For intServiceDay = 1 To 31
                If iサービス日List(intServiceDay) Then
                    Set日付(iプランまたは実績, intServiceDay, 1, "")
                    If is外泊時費用 Then Set日付(iプランまたは実績, intServiceDay, 1, Code外泊時費用)
                    If is初期加算 Then Set日付(iプランまたは実績, intServiceDay, 1, Code初期加算)
                    If is準ユニットケア加算 Then Set日付(iプランまたは実績, intServiceDay, 1, Code準ユニットケア加算)
                    If is個別機能訓練加算 Then Set日付(iプランまたは実績, intServiceDay, 1, Code個別機能訓練加算)
                    If is常勤医師配置加算 Then Set日付(iプランまたは実績, intServiceDay, 1, Code常勤医師配置加算)
                    If is精神科医療養指導加算 Then Set日付(iプランまたは実績, intServiceDay, 1, Code精神科医療養指導加算)
                    ' This flag maps only to tier Ⅰ of the disability-support code.
                    If is障害者生活支援体制加算 Then Set日付(iプランまたは実績, intServiceDay, 1, Code障害者生活支援体制加算Ⅰ)
                    ' This flag marks only the pre-discharge visit code; the post-discharge code
                    ' is offered only through the option list.
                    If is退所前後訪問指導加算 Then Set日付(iプランまたは実績, intServiceDay, 1, Code退所前訪問相談援助加算)
                    If is退所時相談援助加算 Then Set日付(iプランまたは実績, intServiceDay, 1, Code退所時相談援助加算)
                    If is退所前連携加算 Then Set日付(iプランまたは実績, intServiceDay, 1, Code退所前連携加算)
                    If is栄養マネジメント加算 Then Set日付(iプランまたは実績, intServiceDay, 1, Code栄養マネジメント加算)
                    If is経口移行加算 Then Set日付(iプランまたは実績, intServiceDay, 1, Code経口移行加算)
                    ' 3 picks tier Ⅱ and 2 picks tier Ⅰ. Because of the ElseIf, at most one of
                    ' them is set.
                    If 3 = FCLib.fc.ToInt(i経口維持加算, False) Then
                        Set日付(iプランまたは実績, intServiceDay, 1, Code経口維持加算Ⅱ)
                    ElseIf 2 = FCLib.fc.ToInt(i経口維持加算, False) Then
                        Set日付(iプランまたは実績, intServiceDay, 1, Code経口維持加算Ⅰ)
                    End If
                    If is口腔衛生管理加算 Then Set日付(iプランまたは実績, intServiceDay, 1, Code口腔衛生管理加算)
                    If is療養食加算 Then Set日付(iプランまたは実績, intServiceDay, 1, Code療養食加算)
                    ' Day 32 is passed instead of the loop day, so every service day writes the
                    ' same slot. Values 4, 3 and 2 select Ⅰ３, Ⅰ２ and Ⅰ１, and the Ⅱ codes are not
                    ' used here.
                    If 4 = FCLib.fc.ToInt(i看取り介護加算, False) Then Set日付(iプランまたは実績, 32, 1, Code看取り介護加算Ⅰ３)
                    If 3 = FCLib.fc.ToInt(i看取り介護加算, False) Then Set日付(iプランまたは実績, 32, 1, Code看取り介護加算Ⅰ２)
                    If 2 = FCLib.fc.ToInt(i看取り介護加算, False) Then Set日付(iプランまたは実績, 32, 1, Code看取り介護加算Ⅰ１)
                    If is在宅復帰支援機能加算 Then Set日付(iプランまたは実績, intServiceDay, 1, Code在宅復帰支援機能加算)
                    If is在宅入所相互利用加算 Then Set日付(iプランまたは実績, intServiceDay, 1, Code在宅入所相互利用加算)
                    If 3 = FCLib.fc.ToInt(i認知症専門ケア加算, False) Then Set日付(iプランまたは実績, intServiceDay, 1, Code認知症専門ケア加算Ⅱ)
                    If 2 = FCLib.fc.ToInt(i認知症専門ケア加算, False) Then Set日付(iプランまたは実績, intServiceDay, 1, Code認知症専門ケア加算Ⅰ)
                    ' The tier (3 gives Ⅱ, 2 gives Ⅰ) and the capacity band (1 gives variant １,
                    ' anything else gives ２) together choose one of four codes.
                    If 3 = FCLib.fc.ToInt(i看護体制加算, False) Then
                        If 1 = FCLib.fc.ToInt(iCash事業所情報.詳細_福祉施設_定員数区分, False) Then
                            Set日付(iプランまたは実績, intServiceDay, 1, Code看護体制加算Ⅱ１)
                        Else
                            Set日付(iプランまたは実績, intServiceDay, 1, Code看護体制加算Ⅱ２)
                        End If
                    ElseIf 2 = FCLib.fc.ToInt(i看護体制加算, False) Then
                        If 1 = FCLib.fc.ToInt(iCash事業所情報.詳細_福祉施設_定員数区分, False) Then
                            Set日付(iプランまたは実績, intServiceDay, 1, Code看護体制加算Ⅰ１)
                        Else
                            Set日付(iプランまたは実績, intServiceDay, 1, Code看護体制加算Ⅰ２)
                        End If
                    End If
                    ' For a value of 2, the facility category sets the tier. The unit-type
                    ' category applies when i居住の種類 contains ユ, otherwise the plain one. A category
                    ' of 3 or more gives Ⅱ and below 3 gives Ⅰ. Example: category 4 with capacity
                    ' band 1 gives Ⅱ１.
                    If 2 = FCLib.fc.ToInt(i夜勤職員配置加算, False) Then
                        str施設区分 = iCash事業所情報.詳細_福祉施設_施設区分
                        If 0 < InStr(i居住の種類, "ユ") Then str施設区分 = iCash事業所情報.詳細_福祉施設_施設区分_ユニット型
                        If 3 <= FCLib.fc.ToInt(str施設区分, False) Then
                            If 1 = FCLib.fc.ToInt(iCash事業所情報.詳細_福祉施設_定員数区分, False) Then
                                Set日付(iプランまたは実績, intServiceDay, 1, Code夜勤職員配置加算Ⅱ１)
                            Else
                                Set日付(iプランまたは実績, intServiceDay, 1, Code夜勤職員配置加算Ⅱ２)
                            End If
                        Else
                            If 1 = FCLib.fc.ToInt(iCash事業所情報.詳細_福祉施設_定員数区分, False) Then
                                Set日付(iプランまたは実績, intServiceDay, 1, Code夜勤職員配置加算Ⅰ１)
                            Else
                                Set日付(iプランまたは実績, intServiceDay, 1, Code夜勤職員配置加算Ⅰ２)
                            End If
                        End If
                    End If
                    If is若年性認知症利用者受入加算 Then Set日付(iプランまたは実績, intServiceDay, 1, Code若年性認知症受入加算)
                    ' Values 2, 3, 4 and 5 map to Ⅰロ, Ⅱ, Ⅲ and Ⅰイ. The Ifs are separate, but any
                    ' one value matches at most one of them.
                    If 4 = FCLib.fc.ToInt(iサービス提供体制強化加算, False) Then Set日付(iプランまたは実績, intServiceDay, 1, Codeサービス提供体制加算Ⅲ)
                    If 3 = FCLib.fc.ToInt(iサービス提供体制強化加算, False) Then Set日付(iプランまたは実績, intServiceDay, 1, Codeサービス提供体制加算Ⅱ)
                    If 2 = FCLib.fc.ToInt(iサービス提供体制強化加算, False) Then Set日付(iプランまたは実績, intServiceDay, 1, Codeサービス提供体制加算Ⅰロ)
                    If 5 = FCLib.fc.ToInt(iサービス提供体制強化加算, False) Then Set日付(iプランまたは実績, intServiceDay, 1, Codeサービス提供体制加算Ⅰイ)
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds a schedule from stored monthly data; all the work happens in the base constructor.
    ''' </summary>
    Public Sub New(i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        MyBase.New(i提供票_月間DB_データ)
    End Sub

    ''' <summary>
    ''' Used by MyPublicFieldList and Cloneスケジュール to get a bare instance without running the billing
    ''' logic.
    ''' </summary>
    Private Sub New()
        MyBase.New(Nothing)
    End Sub

    Public Shared ReadOnly Property MyPublicFieldList() As Reflection.FieldInfo()
        Get
            ' Built once from a throwaway instance. GetFields returns public instance and shared
            ' fields, so the shared Code fields are in the list too.
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = New cV4_月間スケジュール51_福祉施設().GetType.GetFields
            End If
            Return mPublicFieldList
        End Get
    End Property

    Public Shared Function Cloneスケジュール(orgInstance As cV4_月間スケジュール51_福祉施設) As cV4_月間スケジュール51_福祉施設
        Dim newInstance As New cV4_月間スケジュール51_福祉施設
        For Each fld As Reflection.FieldInfo In MyPublicFieldList()
            With fld
                ' Skips any field whose first four letters are "code" in any letter case. This
                ' leaves out the shared add-on codes and any instance field named that way. Every
                ' other field is copied by assignment, so reference-typed fields end up shared by
                ' the original and the clone.
                If LCase("code") <> LCase(Mid(.Name, 1, 4)) Then
                    .SetValue(newInstance, .GetValue(orgInstance))
                End If
            End With
        Next
        Return newInstance
    End Function

End Class
