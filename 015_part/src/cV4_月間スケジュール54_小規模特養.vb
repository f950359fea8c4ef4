' Builds one month's billing schedule entry for type 54 service from an office's cached settings
' and the user's selected add-ons. The main constructor checks the care level, the office and the
' service days, and asks ServiceCodeManager for the base service code. It then builds a
' vbCr-joined list of offerable add-on codes, adds housing-cost ancillary services, and looks up
' the master name and unit count. Finally it marks each service day with the base service and each
' chosen add-on. The shared Code* fields hold the code values that all of these steps read, and
' Cloneスケジュール copies an instance by reflection while leaving those shared fields alone.
Imports FCLib

Public Class cV4_月間スケジュール54_小規模特養
    Inherits cV4_請求_基本
    Public Shared ReadOnly Property SERVICE_TYPE As String = "54" ' a property: the clone below copies every public field

#Region " コンストラクタ "
    ''' <summary>
    ''' Each is* flag and each string setting describes one user's choices for the month. The i*
    ''' string settings are compared after fc.ToInt, so only the exact values tested below have any
    ''' effect and other values add nothing.
    ''' </summary>
    Public Sub New(ByVal iプランまたは実績 As en.プランまたは実績, _
                   ByVal iサービス種類_番号 As Integer, _
                   ByVal isErrAssertなし As Boolean, _
                   ByVal i更新キー As String, _
                   ByVal iメインKey As String, _
                   ByVal i利用者Key As String, _
                   ByVal i対象年月 As Integer, _
                   ByVal iCash事業所情報 As cCashJigyosyo, _
                   ByVal i公費リスト As List(Of c請求_公費情報), _
                   ByVal iサービス日List() As Boolean, _
                   ByVal i旧措置 As String, _
                   ByVal i対象日_要介護度 As String, _
                   ByVal i居住の種類 As String, _
                   ByVal i減算区分 As String, _
                   ByVal is夜間勤務条件 As Boolean, _
                   ByVal isユニットケア未体制 As Boolean, _
                   ByVal is外泊時費用 As Boolean, _
                   ByVal is初期加算 As Boolean, _
                   ByVal is個別機能訓練加算 As Boolean, _
                   ByVal is常勤医師配置加算 As Boolean, _
                   ByVal i看護体制加算Ⅰ As String, _
                   ByVal i看護体制加算Ⅱ As String, _
                   ByVal i認知症専門ケア加算 As String, _
                   ByVal i夜勤職員配置加算 As String, _
                   ByVal is栄養マネジメント加算 As Boolean, _
                   ByVal is口腔衛生管理加算 As Boolean, _
                   ByVal is経口移行加算 As Boolean, _
                   ByVal i経口維持加算 As String, _
                   ByVal is療養食加算 As Boolean, _
                   ByVal is在宅復帰支援機能加算 As Boolean, _
                   ByVal is在宅入所相互利用加算 As Boolean, _
                   ByVal is小規模拠点集合施設加算 As Boolean, _
                   ByVal is日常生活継続支援加算 As Boolean, _
                   ByVal is身体拘束廃止未実施減算 As Boolean, _
                   ByVal is退所前後訪問指導加算 As Boolean, _
                   ByVal is退所時相談援助加算 As Boolean, _
                   ByVal is退所前連携加算 As Boolean, _
                   ByVal is若年性認知症利用者受入加算 As Boolean, _
                   ByVal iサービス提供体制強化加算 As String, _
                   ByVal i看取り介護加算 As String, _
                   ByVal is精神科医療養指導加算 As Boolean, _
                   ByVal is障害者生活支援体制加算 As Boolean, _
                   ByVal is準ユニットケア加算 As Boolean, _
                   ByVal i摘要理由 As String)

        ' The base receives the office's identity and terms, with the four address parts joined
        ' into one string. The service type number goes last as a string, and the fixed False and
        ' "" arguments sit between.
        MyBase.New(i更新キー, _
                   iメインKey, _
                   i利用者Key, _
                   i対象年月, _
                   iCash事業所情報.PK_サービス事業者, _
                   iCash事業所情報.事業所番号, _
                   iCash事業所情報.地域区分, _
                   iCash事業所情報.事業区分, _
                   iCash事業所情報.GetMeisyoByService, _
                   iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), _
                   iCash事業所情報.名称, _
                   iCash事業所情報.住所_郵便番号, _
                   iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, _
                   iCash事業所情報.TEL, _
                   iCash事業所情報.FAX, _
                   iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), _
                   i減算区分, _
                   iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), _
                   False, _
                   False, _
                   "", _
                   False, _
                   "", _
                   CStr(iサービス種類_番号))

        Dim サービス種類名称 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)

        Me.開始時間 = ""
        Me.終了時間 = ""

        '摘要(8) & 旧措置入所者特例(1)
        Me.摘要 = i摘要理由
        ' The plan-or-actual switch is passed along with the reason, so the base can record it
        ' against the right side of the schedule.
        Me.set__対象_入所_短期系_適用理由(iプランまたは実績, i摘要理由)

        '確定用の単位数をセットします
        Dim サービスコード As String = ""
        Dim サービス内容 As String = ""
        Dim サービス単位数 As Integer = 0

        Dim サービスコード名称 As String = ""

        ErrMsg = ""
        ' Only these five exact full-width strings pass the check. Any other value, including an
        ' empty one, records an error code, but construction still goes on.
        If i対象日_要介護度 <> "要介護１" And _
            i対象日_要介護度 <> "要介護２" And _
            i対象日_要介護度 <> "要介護３" And _
            i対象日_要介護度 <> "要介護４" And _
            i対象日_要介護度 <> "要介護５" Then
            Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)
        End If

        ' An empty office key means no office was chosen.
        Dim isErr事業所未指定 As Boolean = ("" = iCash事業所情報.PK_サービス事業者)
        Dim isErrサービス開始_日時 As Boolean = True

        ' Days are indexed from 1 to 31, so iサービス日List must have at least 32 elements; index 0 is
        ' never read. The first day set to True clears the missing-start flag.
        For ii = 1 To 31
            If iサービス日List(ii) Then isErrサービス開始_日時 = False : Exit For
        Next

        ' In emergency-check mode the first problem becomes ErrMsg and the constructor returns at
        ' once, leaving codes and days unset. Otherwise error codes are recorded and building
        ' continues.
        If isErrAssertなし Then
            '緊急チェックの時専用
            If isErr事業所未指定 Then
                Me.ErrMsg = "事業所を指定してください" : Exit Sub
            End If
            If isErrサービス開始_日時 Then
                Me.ErrMsg = "開始日を指定してください" : Exit Sub
            End If
        Else
            If isErr事業所未指定 Then
                Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
            End If
            If isErrサービス開始_日時 Then
                Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            End If
        End If

        Dim d対象年月 As Date
        ' Turns the year-month integer into the first day of that month, which is the date used
        ' for both the code lookup and the master lookup.
        d対象年月 = fc.d日付関係.西暦YM_Int2Date月初(i対象年月)

        ' These pattern and room strings are matched by Get_54_ServiceCode. The night-duty
        ' condition switches the pattern to the reduction type.
        Dim iパターン As String = "1.基準型"
        If is夜間勤務条件 Then
            iパターン = "6.減算型"
        End If

        Dim i個室 As String = ""
        If isユニットケア未体制 = True Then
            i個室 = "1.対応不可"
        End If

        ' The three locals set up above are read afterwards as this call's results. In
        ' emergency-check mode a non-empty サービス内容 is treated as a message.
        ServiceCodeManager.Get_54_ServiceCode(d対象年月, _
                                              i居住の種類, _
                                              i旧措置, _
                                              i減算区分, _
                                              iパターン, _
                                              i個室, _
                                              i対象日_要介護度, _
                                              サービスコード名称, _
                                              サービスコード, _
                                              サービス内容, _
                                              iCash事業所情報.詳細_小規模特養_職員欠員, _
                                              iCash事業所情報.詳細_小規模特養_多床室設置基準日)


        ' Picks the night-staffing code that the option list offers. A facility class of 3 or more
        ' chooses the Ⅱ codes and a staffing class of 2 chooses variant ２. For example, class "4"
        ' with staffing "2" gives Ⅱ２, and class "1" with staffing "1" keeps Ⅰ１.
        Dim m夜勤職員配置加算 As String = Me.Code夜勤職員配置加算Ⅰ１
        If 3 <= fc.ToInt(iCash事業所情報.詳細_小規模特養_施設区分) Then
            'ユニット型
            If 2 = fc.ToInt(iCash事業所情報.詳細_小規模特養_人員区分) Then
                m夜勤職員配置加算 = Me.Code夜勤職員配置加算Ⅱ２
            Else
                m夜勤職員配置加算 = Me.Code夜勤職員配置加算Ⅱ１
            End If
        Else
            '従来型
            If 2 = fc.ToInt(iCash事業所情報.詳細_小規模特養_人員区分) Then
                m夜勤職員配置加算 = Me.Code夜勤職員配置加算Ⅰ２
            Else
                m夜勤職員配置加算 = Me.Code夜勤職員配置加算Ⅰ１
            End If
        End If

        ' Maps the office setting to a code: 3 gives Ⅱ, 4 gives Ⅲ and 5 gives Ⅰイ, while every
        ' other value, including 2, keeps Ⅰロ. It is added to the list only when the setting is 2
        ' or more.
        Dim isサービス提体加算 As String = Me.Codeサービス提供体制加算Ⅰロ
        If 3 = fc.ToInt(iCash事業所情報.詳細_小規模特養_サービス提供体制強化加算) Then
            isサービス提体加算 = Me.Codeサービス提供体制加算Ⅱ
        ElseIf 4 = fc.ToInt(iCash事業所情報.詳細_小規模特養_サービス提供体制強化加算) Then
            isサービス提体加算 = Me.Codeサービス提供体制加算Ⅲ
        ElseIf 5 = fc.ToInt(iCash事業所情報.詳細_小規模特養_サービス提供体制強化加算) Then
            isサービス提体加算 = Me.Codeサービス提供体制加算Ⅰイ
        End If

        Dim m看護体制加算Ⅰ As String = Me.Code看護体制加算Ⅰ１ '"看護体制加算（Ⅰ）イ"
        Dim m看護体制加算Ⅱ As String = Me.Code看護体制加算Ⅰ２ '"看護体制加算（Ⅰ）ロ"
        ' With a setting of 2 or more, each entry carries its Ⅰ code and its Ⅱ code joined by
        ' vbCr, so one list entry offers two codes.
        If 2 <= fc.ToInt(iCash事業所情報.詳細_小規模特養_看護体制) Then
            m看護体制加算Ⅰ &= vbCr & Me.Code看護体制加算Ⅱ１ '看護体制加算（Ⅱ）イ
            m看護体制加算Ⅱ &= vbCr & Me.Code看護体制加算Ⅱ２ '看護体制加算（Ⅱ）ロ
        End If

        Dim m認知症専門ケア加算 As String = Me.Code認知症専門ケア加算Ⅰ 'イ
        If 3 = fc.ToInt(iCash事業所情報.詳細_小規模特養_認知症専門ケア加算) Then
            m認知症専門ケア加算 = Me.Code認知症専門ケア加算Ⅱ 'ロ
        End If

        ' This base list is always offered. Later Insert calls at index 2 and 3 rely on its order
        ' and on it having more than three entries.
        Dim i減算対象外コード() As String = _
            {Me.Code外泊時費用, _
             Me.Code外泊時在宅サービス利用費用, _
             Me.Code初期加算, _
             Me.Code経口移行加算, _
             Me.Code経口維持加算Ⅰ, _
             Me.Code経口維持加算Ⅱ, _
             Me.Code口腔衛生管理加算, _
             Me.Code退所前訪問相談援助加算, _
             Me.Code退所後訪問相談援助加算, _
             Me.Code退所時相談援助加算, _
             Me.Code退所前連携加算, _
             Me.Code在宅復帰支援機能加算}


        ' Each Insert at index 2 pushes the earlier ones back. With all four settings at 2, the
        ' order after the two outing codes is 日常生活継続支援, 個別機能訓練, 栄養マネジメント, 療養食, and then 初期加算. The
        ' inserts at index 3 then place nursing before night staffing, right after 日常生活継続支援.
        Dim oコードリスト As New List(Of String)(i減算対象外コード)
        With iCash事業所情報
            If 2 = fc.ToInt(.詳細_小規模特養_療養食加算) Then
                oコードリスト.Insert(2, Me.Code療養食加算)
            End If

            If 2 = fc.ToInt(.詳細_小規模特養_栄養マネジメント体制) Then
                oコードリスト.Insert(2, Me.Code栄養マネジメント加算)
            End If

            If 2 = fc.ToInt(.詳細_小規模特養_個別機能訓練体制) Then
                oコードリスト.Insert(2, Me.Code個別機能訓練加算)
            End If

            If 2 = fc.ToInt(.詳細_小規模特養_日常生活継続支援加算) Then
                oコードリスト.Insert(2, getCode日常生活継続支援by居住種類(i居住の種類))
            End If

            If 2 = fc.ToInt(.詳細_小規模特養_夜勤職員配置加算) Then
                oコードリスト.Insert(3, m夜勤職員配置加算)
            End If

            If 2 = fc.ToInt(.詳細_小規模特養_看護体制) Then
                If 2 = fc.ToInt(.詳細_小規模特養_人員区分) Then
                    oコードリスト.Insert(3, m看護体制加算Ⅱ)
                Else
                    oコードリスト.Insert(3, m看護体制加算Ⅰ)
                End If
            End If

            If 2 = fc.ToInt(.詳細_小規模特養_在宅_入所相互利用体制) Then
                oコードリスト.Add(Me.Code在宅入所相互利用加算)
            End If

            If 2 = fc.ToInt(.詳細_小規模特養_若年性認知症利用者受入加算) Then
                oコードリスト.Add(Me.Code若年性認知症受入加算)
            End If

            ' A setting of 2 offers only code Ⅰ, while 3 passes both tests and offers Ⅰ and Ⅱ.
            If 2 <= fc.ToInt(.詳細_小規模特養_認知症専門ケア加算) Then
                oコードリスト.Add(Me.Code認知症専門ケア加算Ⅰ)
            End If

            If 3 = fc.ToInt(.詳細_小規模特養_認知症専門ケア加算) Then
                oコードリスト.Add(Me.Code認知症専門ケア加算Ⅱ)
            End If

            If 2 = fc.ToInt(.詳細_小規模特養_小規模拠点集合体制) Then
                oコードリスト.Add(Me.Code小規模拠点集合施設加算)
            End If

            If 2 = fc.ToInt(.詳細_小規模特養_常勤専従医師配置) Then
                oコードリスト.Add(Me.Code常勤医師配置加算)
            End If


            If 2 = fc.ToInt(.詳細_小規模特養_精神科医師定期診療) Then
                oコードリスト.Add(Me.Code精神科医療養指導加算)
            End If

            If 2 = fc.ToInt(.詳細_小規模特養_障害者生活支援体制) Then
                oコードリスト.Add(Me.Code障害者生活支援体制加算Ⅰ)
            End If

            ' Unlike the dementia codes, a setting of 3 offers only Ⅱ here, and 2 offers only Ⅰ.
            If 3 = fc.ToInt(.詳細_小規模特養_障害者生活支援体制) Then
                oコードリスト.Add(Me.Code障害者生活支援体制加算Ⅱ)
            End If

            If 2 = fc.ToInt(.詳細_小規模特養_配置医師緊急時対応加算) Then
                oコードリスト.Add(Me.Code配置医師緊急時対応加算１)
                oコードリスト.Add(Me.Code配置医師緊急時対応加算２)
            End If

            If 2 = fc.ToInt(.詳細_小規模特養_褥瘡マネジメント加算) Then
                oコードリスト.Add(Me.Code褥瘡マネジメント加算)
            End If
            '2018/04/12　追加
            If 2 <= fc.ToInt(.詳細_小規模特養_サービス提供体制強化加算) Then
                oコードリスト.Add(isサービス提体加算)
            End If


            ' A setting of 2 offers the three Ⅰ variants and 3 offers the three Ⅱ variants; any
            ' other value offers none.
            If 2 = fc.ToInt(.詳細_小規模特養_看取り介護体制) Then
                oコードリスト.Add(Me.Code看取り介護加算Ⅰ１)
                oコードリスト.Add(Me.Code看取り介護加算Ⅰ２)
                oコードリスト.Add(Me.Code看取り介護加算Ⅰ３)
            End If

            If 3 = fc.ToInt(.詳細_小規模特養_看取り介護体制) Then
                oコードリスト.Add(Me.Code看取り介護加算Ⅱ１)
                oコードリスト.Add(Me.Code看取り介護加算Ⅱ２)
                oコードリスト.Add(Me.Code看取り介護加算Ⅱ３)
            End If

            '2018/04/12　再入所時栄養連携加算 を自動で入れる。
            oコードリスト.Add(Me.Code再入所時栄養連携加算)

            '2018/04/12　低栄養リスク改善加算 を自動で入れる
            oコードリスト.Add(Me.Code低栄養リスク改善加算)

            '2018/06/01　排せつ支援加算 を自動で入れる
            oコードリスト.Add(Me.Code排せつ支援加算)

        End With

        ' Joins the list into one vbCr-separated string with no leading separator. If the first
        ' item is empty, the string is still empty when the second item arrives, so that item gets
        ' no separator in front of it.
        Me.オプション_サービスコード_リスト = ""
        For Each item In oコードリスト
            If "" <> Me.オプション_サービスコード_リスト Then
                Me.オプション_サービスコード_リスト &= vbCr
            End If
            Me.オプション_サービスコード_リスト &= item
        Next

        If 2 = fc.ToInt(iCash事業所情報.詳細_小規模特養_看取り介護体制) Then
        End If


        ' Starts the ancillary list from the initial values registered for this instance's service
        ' type. The housing cost is added on top of it.
        Me.付帯_サービスコード_リスト = mCashManager.m初期値情報.Get付帯サービス初期値_コードリスト(Me.intサービス種類)

        ' Residence values 1 to 4 map to the four housing kinds; any other value adds no housing
        ' cost.
        If 1 = fc.ToInt(i居住の種類) Then
            Me.Add付帯サービス_居住費(en.居住の種類.個室)
        ElseIf 2 = fc.ToInt(i居住の種類) Then
            Me.Add付帯サービス_居住費(en.居住の種類.多床室)

        ElseIf 3 = fc.ToInt(i居住の種類) Then
            Me.Add付帯サービス_居住費(en.居住の種類.ユニット型個室)

        ElseIf 4 = fc.ToInt(i居住の種類) Then
            Me.Add付帯サービス_居住費(en.居住の種類.ユニット型準個室)
        End If

        ' In emergency-check mode a message from the code lookup stops construction before the
        ' code, the units or the days are stored.
        If isErrAssertなし And "" <> サービス内容 Then
            Me.ErrMsg = サービス内容
            Exit Sub
        End If

        If "" = サービスコード Then
            Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
        End If

        ' The name stored here is the one from Get_54_ServiceCode. The master lookup below
        ' overwrites only the local, which is then used just for the empty-name check.
        Me.サービスコード名称 = サービスコード名称
        Me.サービスコード = サービスコード
        ' The master key is this instance's service type followed by the code. A code that is
        ' missing from the master comes back with an empty name or zero units, and each case
        ' records its own error code.
        ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(d対象年月, _
                                                           Me.サービス種類 & サービスコード, _
                                                           サービスコード名称, _
                                                           サービス単位数)
        If "" = サービスコード名称 Then
            Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
        End If

        If 0 = サービス単位数 Then
            Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
        End If

        Me.サービス単位数 = サービス単位数

        ' For every marked day, the call with "" records the base service, and each following call
        ' adds one chosen add-on to the same day.
        For ii = 1 To 31
            If iサービス日List(ii) Then
                Me.Set日付(iプランまたは実績, ii, 1, "")


                If is外泊時費用 Then Me.Set日付(iプランまたは実績, ii, 1, Me.Code外泊時費用)
                If is初期加算 Then Me.Set日付(iプランまたは実績, ii, 1, Me.Code初期加算)

                If is準ユニットケア加算 Then Me.Set日付(iプランまたは実績, ii, 1, Me.Code準ユニットケア加算)
                If is個別機能訓練加算 Then Me.Set日付(iプランまたは実績, ii, 1, Me.Code個別機能訓練加算)

                If is常勤医師配置加算 Then Me.Set日付(iプランまたは実績, ii, 1, Me.Code常勤医師配置加算)
                If is精神科医療養指導加算 Then Me.Set日付(iプランまたは実績, ii, 1, Me.Code精神科医療養指導加算)
                ' The per-day code follows the office setting: 3 picks Ⅱ, and anything else picks
                ' Ⅰ.
                If is障害者生活支援体制加算 Then Me.Set日付(iプランまたは実績, ii, 1, If(3 = fc.ToInt(iCash事業所情報.詳細_小規模特養_障害者生活支援体制), Me.Code障害者生活支援体制加算Ⅱ, Me.Code障害者生活支援体制加算Ⅰ))
                If is退所前後訪問指導加算 Then Me.Set日付(iプランまたは実績, ii, 1, Me.Code退所前訪問相談援助加算)
                If is退所時相談援助加算 Then Me.Set日付(iプランまたは実績, ii, 1, Me.Code退所時相談援助加算)
                If is退所前連携加算 Then Me.Set日付(iプランまたは実績, ii, 1, Me.Code退所前連携加算)


                If is栄養マネジメント加算 Then Me.Set日付(iプランまたは実績, ii, 1, Me.Code栄養マネジメント加算)
                If is経口移行加算 Then Me.Set日付(iプランまたは実績, ii, 1, Me.Code経口移行加算)

                ' 3 is tested first, so 3 gives Ⅱ, 2 gives Ⅰ, and any other value adds nothing.
                If 3 = fc.ToInt(i経口維持加算) Then
                    Me.Set日付(iプランまたは実績, ii, 1, Me.Code経口維持加算Ⅱ)
                ElseIf 2 = fc.ToInt(i経口維持加算) Then
                    Me.Set日付(iプランまたは実績, ii, 1, Me.Code経口維持加算Ⅰ)
                End If

                If is口腔衛生管理加算 Then Me.Set日付(iプランまたは実績, ii, 1, Me.Code口腔衛生管理加算)
                If is療養食加算 Then Me.Set日付(iプランまたは実績, ii, 1, Me.Code療養食加算)

                ' End-of-life care is written to slot 32, not to the current day, so the month
                ' holds it once no matter which days are marked. It is written again on each
                ' marked day, and never if no day is marked. Values 4, 3 and 2 give Ⅰ３, Ⅰ２ and Ⅰ１.
                If 4 = fc.ToInt(i看取り介護加算) Then
                    Me.Set日付(iプランまたは実績, 32, 1, Me.Code看取り介護加算Ⅰ３)
                ElseIf 3 = fc.ToInt(i看取り介護加算) Then
                    Me.Set日付(iプランまたは実績, 32, 1, Me.Code看取り介護加算Ⅰ２)
                ElseIf 2 = fc.ToInt(i看取り介護加算) Then
                    Me.Set日付(iプランまたは実績, 32, 1, Me.Code看取り介護加算Ⅰ１)
                End If

                If is在宅復帰支援機能加算 Then Me.Set日付(iプランまたは実績, ii, 1, Me.Code在宅復帰支援機能加算)
                If is在宅入所相互利用加算 Then Me.Set日付(iプランまたは実績, ii, 1, Me.Code在宅入所相互利用加算)
                If is小規模拠点集合施設加算 Then Me.Set日付(iプランまたは実績, ii, 1, Me.Code小規模拠点集合施設加算)
                If is日常生活継続支援加算 Then Me.Set日付(iプランまたは実績, ii, 1, getCode日常生活継続支援by居住種類(i居住の種類))

                If 3 = fc.ToInt(i認知症専門ケア加算) Then
                    Me.Set日付(iプランまたは実績, ii, 1, Me.Code認知症専門ケア加算Ⅱ)
                ElseIf 2 = fc.ToInt(i認知症専門ケア加算) Then
                    Me.Set日付(iプランまたは実績, ii, 1, Me.Code認知症専門ケア加算Ⅰ)
                End If

                ' The per-day nursing code depends on the user's setting and the office staffing
                ' class only, not on the office nursing setting that controls the option list.
                If 2 = fc.ToInt(i看護体制加算Ⅰ) Then
                    If 2 = fc.ToInt(iCash事業所情報.詳細_小規模特養_人員区分) Then
                        Me.Set日付(iプランまたは実績, ii, 1, Me.Code看護体制加算Ⅰ２)
                    Else
                        Me.Set日付(iプランまたは実績, ii, 1, Me.Code看護体制加算Ⅰ１)
                    End If
                End If

                If 2 = fc.ToInt(i看護体制加算Ⅱ) Then
                    If 2 = fc.ToInt(iCash事業所情報.詳細_小規模特養_人員区分) Then
                        Me.Set日付(iプランまたは実績, ii, 1, Me.Code看護体制加算Ⅱ２)
                    Else
                        Me.Set日付(iプランまたは実績, ii, 1, Me.Code看護体制加算Ⅱ１)
                    End If
                End If

                ' Repeats the night-staffing choice made for the option list, but here it is gated
                ' by the user's own setting.
                If 2 = fc.ToInt(i夜勤職員配置加算) Then
                    If 3 <= fc.ToInt(iCash事業所情報.詳細_小規模特養_施設区分) Then
                        'ユニット型
                        If 2 = fc.ToInt(iCash事業所情報.詳細_小規模特養_人員区分) Then
                            Me.Set日付(iプランまたは実績, ii, 1, Me.Code夜勤職員配置加算Ⅱ２)

                        Else
                            Me.Set日付(iプランまたは実績, ii, 1, Me.Code夜勤職員配置加算Ⅱ１)
                        End If

                    Else
                        '従来型
                        If 2 = fc.ToInt(iCash事業所情報.詳細_小規模特養_人員区分) Then
                            Me.Set日付(iプランまたは実績, ii, 1, Me.Code夜勤職員配置加算Ⅰ２)

                        Else
                            Me.Set日付(iプランまたは実績, ii, 1, Me.Code夜勤職員配置加算Ⅰ１)
                        End If
                    End If
                End If

                If is若年性認知症利用者受入加算 Then Me.Set日付(iプランまたは実績, ii, 1, Me.Code若年性認知症受入加算)
                ' Per-day mapping: 2 gives Ⅰロ, 3 gives Ⅱ, 4 gives Ⅲ and 5 gives Ⅰイ. This matches
                ' the office-side choice above for values 3 to 5.
                If 4 = fc.ToInt(iサービス提供体制強化加算) Then
                    Me.Set日付(iプランまたは実績, ii, 1, Me.Codeサービス提供体制加算Ⅲ)
                ElseIf 3 = fc.ToInt(iサービス提供体制強化加算) Then
                    Me.Set日付(iプランまたは実績, ii, 1, Me.Codeサービス提供体制加算Ⅱ)
                ElseIf 2 = fc.ToInt(iサービス提供体制強化加算) Then
                    Me.Set日付(iプランまたは実績, ii, 1, Me.Codeサービス提供体制加算Ⅰロ)
                ElseIf 5 = fc.ToInt(iサービス提供体制強化加算) Then
                    Me.Set日付(iプランまたは実績, ii, 1, Me.Codeサービス提供体制加算Ⅰイ)
                End If

            End If

        Next

    End Sub
    ''' <summary>
    ''' Unit-type residence values 3 and 4 choose code ２, and every other value, including
    ''' non-numeric text, chooses code １. IIf returns Object, which is converted to String on
    ''' return.
    ''' </summary>
    Private Function getCode日常生活継続支援by居住種類(ByVal i居住の種類 As String) As String
        Return IIf(
                        fc.ToInt(i居住の種類) = 3 _
                        Or fc.ToInt(i居住の種類) = 4,
                        Code日常生活継続支援加算２,
                        Code日常生活継続支援加算１)


    End Function
    '初期化用
    Public Sub New(ByVal i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        ' Rebuilds an instance from stored monthly data and leaves all of the work to the base.
        MyBase.New(i提供票_月間DB_データ)
    End Sub

    ''' <summary>
    ''' Parameterless constructor used only inside the class, by the clone and by the field-list
    ''' cache. It passes Nothing to the base.
    ''' </summary>
    Private Sub New()
        MyBase.new(Nothing)
    End Sub


    ''' <summary>
    ''' The field list is fetched on first access and cached after that. An empty array has UBound
    ''' -1, which triggers the fetch. A throwaway instance is built only to obtain the type.
    ''' </summary>
    Public Shared ReadOnly Property MyPublicFieldList As System.Reflection.FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = (New cV4_月間スケジュール54_小規模特養).GetType.GetFields
            End If
            Return mPublicFieldList
        End Get
    End Property
    ''' <summary>
    ''' Starts empty so the first read of MyPublicFieldList fills it.
    ''' </summary>
    Private Shared mPublicFieldList As System.Reflection.FieldInfo() = {}
    ''' <summary>
    ''' GetFields without binding flags returns the public instance fields, including inherited
    ''' ones, plus this class's public shared fields.
    ''' </summary>
    Public Shared Function Cloneスケジュール(ByVal orgInstance As cV4_月間スケジュール54_小規模特養) As cV4_月間スケジュール54_小規模特養
        Dim destInstance As New cV4_月間スケジュール54_小規模特養
        For Each item As System.Reflection.FieldInfo In MyPublicFieldList
            ' Fields whose names start with "code", in any case, are skipped. This keeps the
            ' shared Code* masters from being copied onto themselves. Other values are copied as
            ' they are, so a reference-type field ends up shared by the original and the clone.
            With item
                '初期化条件
                If LCase("code") <> LCase(Mid(.Name, 1, 4)) Then
                    .SetValue(destInstance, .GetValue(orgInstance))
                End If

            End With
        Next
        Return destInstance
    End Function

#End Region

#Region " 共有マスター "
    ''' <summary>
    ''' Shared master code values read by every instance's constructor. Each one stays Nothing until
    ''' it is assigned, and an unassigned code adds an empty entry to the option list.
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
    Public Shared Code小規模拠点集合施設加算 As String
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

    '2017/3　処遇追加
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

    '2018/08　追加
    Public Shared Code生活機能向上連携加算１ As String
    Public Shared Code生活機能向上連携加算２ As String

#End Region

End Class
