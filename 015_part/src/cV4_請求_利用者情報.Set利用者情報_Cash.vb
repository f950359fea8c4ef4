' Builds the billing-side user record for one user and month from the cached user data.
' Set利用者情報_Cash walks each day of the target range to find the insurance cards in effect, resolves
' each card's care-plan provider and support center, and builds 保険証情報. It then hands the shared
' fields to Set利用者情報, reads payment method and care manager, and for facility builds works out
' admission and discharge dates. Make公費情報 and Make負担額減額 read the month's public-expense and
' burden-reduction rows into lists, and also copy the last row read onto the cached user. Both
' filter on Me.FK_利用者, which Set利用者情報 assigns.
Imports FCLib

Partial Public Class cV4_請求_利用者情報
    Implements I利用者請求書_データ

    ''' <summary>
    ''' When true and the PropIni 10割 print setting is on, Make公費情報 empties 公費リスト and Make負担額減額
    ''' keeps only rows whose 制度 is 4.
    ''' </summary>
    Public Isサービス提供証明書印刷中 As Boolean

    ''' <summary>
    ''' Declared with upper bound 100, so it holds 101 flags; filled by m認証.Get新認証番号 at the end of
    ''' Set利用者情報.
    ''' </summary>
    Public 認証サービス種類(100) As Boolean

    Public 氏名_フリガナ As String
    Public 氏名 As String
    Public 生年月日 As Date
    Public 性別 As String                       ' 項番  10
    ''' <summary>
    ''' Looked up from the cached user by the target year-month; replaced by the free-text field
    ''' when the stored method is "その他".
    ''' </summary>
    Public 利用者請求書_お支払い方法 As String

    Public Is旧措置 As Boolean
    Public ケアマネージャ_氏名 As String                       ' 手入力の可能性を考慮し、項目を設けた  項番 11
    Public ケアマネージャ_専門員番号 As String                ' 手入力の可能性を考慮し、項目を設けた  項番 11
    ''' <summary>
    ''' Taken from the card found on the last day of the scanned range, and only when that card's
    ''' person-in-charge is non-empty; otherwise the earlier value stays.
    ''' </summary>
    Public 提供票実績報告用_担当者名 As String
    ''' <summary>
    ''' True when no card with a 被保険者番号 is found for the target date, or for the range end day under
    ''' the new logic.
    ''' </summary>
    Public Is保険証期限切れ As Boolean

    ''' <summary>
    ''' Normally the first of the month, but Set利用者情報 moves it forward to the day the certification
    ''' changed when the certification starts inside the month.
    ''' </summary>
    Public 請求年月_月初 As Date        ' 項番  13

    Public 作成区分 As String

    ''' <summary>
    ''' Set利用者情報_Cash writes this for mid-month card changes before calling Make保険証情報, and Set利用者情報
    ''' then overwrites it with the cached user's value.
    ''' </summary>
    Public サービス開始年月日 As Date
    Public サービス終了年月日 As Date
    Public サービス中止理由 As String
    ''' <summary>
    ''' The admission and discharge fields below are filled only on facility builds.
    ''' </summary>
    Public 入所年月日 As Date
    Public 入所前の状況 As String
    Public 退所年月日 As Date
    Public 退所後の状態 As String
    Public Is月途中で被保険者証の変更あり As Boolean

    'V3以前で作成したグラフの保険と食費居住費の食い違いを解消するために利用する
    Public _公費リスト_提供証明書での食費_居住費の参照用 As List(Of c請求_公費情報)
    ''' <summary>
    ''' Rebuilt from scratch on every Make負担額減額 call.
    ''' </summary>
    Public 負担額減額リスト As List(Of c請求_負担額減額)

    ''' <summary>
    ''' Both new-logic day numbers must be above 0 to use the new-logic path. Otherwise the two
    ''' optional mid-month dates narrow the scanned range, each one on its own.
    ''' </summary>
    Public Sub Set利用者情報_Cash(ByVal iKey_利用者 As String, ByVal i対象年月日 As Date, Optional ByVal is保険証なしメッセージ表示 As Boolean = True _
                              , Optional ByVal is月内被保番号変更あり_月の前半 As Boolean = False _
                              , Optional ByVal i月途中被保番号変更時_開始年月日 As Date = Nothing, Optional ByVal i月途中被保番号変更時_終了年月日 As Date = Nothing _
                              , Optional ByVal i新ロジック_被保険者番号変更による被保険者証_開始日 As Integer = 0 _
                              , Optional ByVal i新ロジック_被保険者番号変更による被保険者証_終了日 As Integer = 0)
        Dim cRiyosya As cCashRiyosya
        cRiyosya = mCashManager.Get利用者情報(iKey_利用者)
        With cRiyosya

            '   ある程度、仕立て上がった状況で臨むこと
            fc._Assert((cRiyosya IsNot Nothing AndAlso .PK_Key <> ""), "請求：利用者情報の取得不可(" & iKey_利用者 & ")")
            If "" = .PK_Key Then
                Exit Sub
            End If

            Dim i As Integer
            Dim iHKJ_東端 As Integer
            Dim ii As Integer
            Dim str保険者番号 As String
            Dim cHksyo As cCashHokensyo
            Dim cJigyosyo As cCashJigyosyo
            Dim i月初受給者証複数 As Boolean
            Dim i対象年月初 As Date
            i対象年月初 = fc.d日付関係.月初(i対象年月日)
            Dim i終了日_実データ As Date

            ' With no mid-month change, the range covers the whole month of i対象年月日.
            i終了日_実データ = fc.d日付関係.月末(i対象年月初)
            ' Reset on each call so a reused object does not keep a previous month's change flag.
            Me.Is月途中で被保険者証の変更あり = False
            月途中の証変情報 = en月途中の証変情報.一ヶ月全体

            If 0 < i新ロジック_被保険者番号変更による被保険者証_開始日 AndAlso 0 < i新ロジック_被保険者番号変更による被保険者証_終了日 Then
                '   新ロジックによる被保険者証
                Me.Is月途中で被保険者証の変更あり = True
                ' Example: start day 16 and end day 31 give a range from the 16th to the 31st of
                ' the same month, and the day loop below then walks 16 through 31.
                i対象年月初 = fc.d日付関係.西暦YMD_Date日指定(i対象年月初, i新ロジック_被保険者番号変更による被保険者証_開始日)
                If mAdo.isNullDate(i月途中被保番号変更時_開始年月日) = False Then
                    'サービス予定を作る時の情報として利用
                    Me.サービス開始年月日 = i対象年月初
                End If
                ' Built from the already-moved start, so the end stays in the same month.
                i終了日_実データ = fc.d日付関係.西暦YMD_Date日指定(i対象年月初, i新ロジック_被保険者番号変更による被保険者証_終了日)
                If mAdo.isNullDate(i月途中被保番号変更時_終了年月日) = False Then
                    'サービス予定を作る時の情報として利用
                    Me.サービス終了年月日 = i終了日_実データ
                End If
                If is月内被保番号変更あり_月の前半 Then
                    月途中の証変情報 = en月途中の証変情報.月の前半
                Else
                    月途中の証変情報 = en月途中の証変情報.月の後半
                End If
                新ロジックによる被保険者証切り替わりを考慮した開始日付 = i新ロジック_被保険者番号変更による被保険者証_開始日
                新ロジックによる被保険者証切り替わりを考慮した終了日付 = i新ロジック_被保険者番号変更による被保険者証_終了日
            Else
                '   いつもの被保険者証
                If mAdo.isNullDate(i月途中被保番号変更時_開始年月日) = False Then
                    Me.Is月途中で被保険者証の変更あり = True
                    i対象年月初 = i月途中被保番号変更時_開始年月日
                    'サービス予定を作る時の情報として利用
                    Me.サービス開始年月日 = i対象年月初
                End If
                If mAdo.isNullDate(i月途中被保番号変更時_終了年月日) = False Then
                    i終了日_実データ = i月途中被保番号変更時_終了年月日
                    'サービス予定を作る時の情報として利用
                    Me.サービス終了年月日 = i終了日_実データ
                End If
            End If

            cHksyo = Nothing
            str保険者番号 = ""
            ' The loop runs over day numbers and rebuilds each date with DateSerial from the
            ' start's year and month.
            iHKJ_東端 = fc.d日付関係.日付D_Int(i対象年月初)
            Dim iHKJ_終了TEMP As Integer
            iHKJ_終了TEMP = fc.d日付関係.日付D_Int(i終了日_実データ)
            For i = iHKJ_東端 To iHKJ_終了TEMP
                cHksyo = .GetHokensyoInf(DateSerial(Year(i対象年月初), Month(i対象年月初), i), True, "")
                If cHksyo IsNot Nothing AndAlso cHksyo.HokensyaNo <> "" Then
                    ' On non-facility builds, a day whose card has neither a care-plan provider
                    ' nor a support center is skipped entirely. It does not update str保険者番号 or the
                    ' person-in-charge.
                    If fc.Is施設系 = False Then
                        If "" = cHksyo.SiteiJigyosyoNo43_Jno AndAlso "" = cHksyo.HokatuJigyosyoNo Then
                            Continue For
                        End If
                    End If
                    ' Card info is rebuilt only when the card key differs from the last one
                    ' processed, and always on the final day. So the card in effect at the range
                    ' end is applied last.
                    If cHksyo.更新キー <> str保険者番号 OrElse iHKJ_終了TEMP = i Then
                        str保険者番号 = cHksyo.更新キー

                        Dim str居宅サービス計画 As String = ""
                        Dim i居宅サービス計画単位 As Integer = 0
                        Dim str包括支援センター As String = ""
                        Dim i包括支援センター単位 As Integer = 0
                        Dim iHKJ_サービスコード表種類 As Integer
                        Dim str事業区分 As String = ""
                        Dim str包括支援センター_事業区分 As String = ""
                        Dim str請求先の現契約_事業書No As String = ""

                        '   0なら事業所が1件も発見出来ない
                        iHKJ_サービスコード表種類 = 43
                        If cHksyo.IsYobo Then
                            iHKJ_サービスコード表種類 = 46
                        End If
                        mCashManager.Get_サービス事業所情報_JigyosyoNo(iHKJ_サービスコード表種類, cHksyo.SiteiJigyosyoNo43_Jno, str請求先の現契約_事業書No, str居宅サービス計画, False, "", "")
                        If "" = str請求先の現契約_事業書No Then
                            '   いなければ老健と病院を調べる
                            iHKJ_サービスコード表種類 = 73
                            mCashManager.Get_サービス事業所情報_JigyosyoNo(iHKJ_サービスコード表種類, cHksyo.SiteiJigyosyoNo43_Jno, str請求先の現契約_事業書No, str居宅サービス計画, False, "", "")
                            If "" = str請求先の現契約_事業書No Then
                                '   それでもいなければ医療院を調べる
                                iHKJ_サービスコード表種類 = 75
                                mCashManager.Get_サービス事業所情報_JigyosyoNo(iHKJ_サービスコード表種類, cHksyo.SiteiJigyosyoNo43_Jno, str請求先の現契約_事業書No, str居宅サービス計画, False, "", "")
                            End If
                        End If
                        ' Fetched even for an empty number; its fields are read only when a number
                        ' was found.
                        cJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(str請求先の現契約_事業書No)
                        If "" <> str請求先の現契約_事業書No Then
                            i居宅サービス計画単位 = cV4_請求_基本.Get単位数単価(iHKJ_サービスコード表種類, cJigyosyo.地域区分)
                            str事業区分 = cJigyosyo.事業区分
                        End If

                        '   戻り値は無いが
                        mCashManager.Get自社情報_JigyosyoNo(iHKJ_サービスコード表種類, "", "", "", False, False, "", "")

                        ' The name is read with code 46 even when the card has no support-center
                        ' number. The unit price and 事業区分 are filled only when the number is
                        ' present.
                        cJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(cHksyo.HokatuJigyosyoNo)

                        str包括支援センター = cJigyosyo.GetKobetuMeisyo(46)
                        If "" <> cHksyo.HokatuJigyosyoNo Then
                            i包括支援センター単位 = cV4_請求_基本.Get単位数単価(46, cJigyosyo.地域区分)
                            str包括支援センター_事業区分 = cJigyosyo.事業区分
                        End If

                        ' Only on non-facility builds where the 73/75 fallback was hit: for
                        ' preventive cards, the support-center number and name are replaced by the
                        ' provider just found. This writes onto the card object itself.
                        If fc.Is施設系 = False AndAlso 73 <= iHKJ_サービスコード表種類 Then
                            '   予防の地域密着で取得できる事業者番号は老健と病院に共通
                            If cHksyo.IsYobo Then
                                cJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(str請求先の現契約_事業書No)
                                cHksyo.HokatuJigyosyoNo = cJigyosyo.PK_サービス事業者
                                str包括支援センター = cJigyosyo.GetKobetuMeisyo(iHKJ_サービスコード表種類)
                            End If
                        End If

                        Dim str種類1 As String
                        Dim str種類2 As String
                        Dim str種類3 As String
                        ' Only the first two characters of each service kind are passed on.
                        str種類1 = Left(cHksyo.Syuruibetu_ServiceSyurui_1, 2)
                        str種類2 = Left(cHksyo.Syuruibetu_ServiceSyurui_2, 2)
                        str種類3 = Left(cHksyo.Syuruibetu_ServiceSyurui_3, 2)

                        ' True when the card is not flagged IsTajigyosyo; only then are the 43/44
                        ' provider states read and defaulted.
                        i月初受給者証複数 = cHksyo.IsTajigyosyo = False
                        Dim str居宅介護支援事業所の状態_43 As String
                        Dim str包括支援センター等の状態_44 As String
                        str居宅介護支援事業所の状態_43 = ""
                        str包括支援センター等の状態_44 = ""
                        If i月初受給者証複数 Then
                            mCashManager.GetJissekiJisyo_Inf_43(請求年月_月初, 43, str居宅介護支援事業所の状態_43)
                            mCashManager.GetJissekiJisyo_Inf_43(請求年月_月初, 44, str包括支援センター等の状態_44)
                            ' With no recorded 43 state, it becomes "4.Ⅳ" when the care level text
                            ' contains "経過", otherwise "1.Ⅰ". A missing 44 state becomes "1.なし".
                            If "" = str居宅介護支援事業所の状態_43 Then
                                If InStr(cHksyo.Yokaigodo, "経過") > 0 Then
                                    str居宅介護支援事業所の状態_43 = "4.Ⅳ"
                                Else
                                    str居宅介護支援事業所の状態_43 = "1.Ⅰ"
                                End If

                            End If
                            If "" = str包括支援センター等の状態_44 Then
                                str包括支援センター等の状態_44 = "1.なし"
                            End If
                        End If
                        Dim i給付率 As Integer
                        i給付率 = cHksyo.SiteikyufuSeigen_KyufuRitu
                        ' Only on the user-billing tab, during TMS upload calculation, or on the
                        ' history tab can a 償還 restriction set the rate to -1. Every other screen
                        ' jumps to L1 and keeps the card's rate.
                        If Run.MinorNo = en.タブシート_番号.請求_利用者請求 OrElse cTMS_請求計算.IsTMS_アップロード用の請求計算中() Then
                        ElseIf Run.MinorNo = en.タブシート_番号.請求_履歴一覧 Then
                        Else
                            GoTo L1
                        End If
                        If InStr(cHksyo.SiteiKyufuSeigen_Kubun, "償還") > 0 Then
                            i給付率 = -1
                        End If

L1:
                        Dim i開始日 As Date
                        ' The True forms give this range's start and end. The False forms below
                        ' give the main card's certification period.
                        i開始日 = cHksyo(True)
                        Dim i終了日 As Date
                        i終了日 = cHksyo.syuryoBi(True)
                        ' Under the new logic, the card end is stretched to its month end.
                        If 0 < i新ロジック_被保険者番号変更による被保険者証_開始日 AndAlso 0 < i新ロジック_被保険者番号変更による被保険者証_終了日 Then
                            i終了日 = fc.d日付関係.月末(i終了日)
                        End If

                        Dim i本証_認定有効期間_開始 As Date
                        i本証_認定有効期間_開始 = cHksyo(False)
                        Dim i本証_認定有効期間_終了 As Date
                        i本証_認定有効期間_終了 = cHksyo.syuryoBi(False)

                        ' The サービス開始/終了 fields passed here hold only what was set above for
                        ' mid-month changes, or earlier values. Set利用者情報 replaces them later.
                        c請求_保険証情報.Make保険証情報(保険証情報, i対象年月日 _
                                                                , i開始日, i終了日 _
                                                                , cHksyo.HokensyaNo, cHksyo.HihoNo _
                                                                , cHksyo.Yokaigodo, i月初受給者証複数 _
                                                                , cHksyo.SiteiJigyosyoNo43_Jno, str居宅サービス計画, cHksyo.SiteiJigyosyoNo43_Tanto, cHksyo.SiteiJigyosyoNo43_KaisiBi _
                                                                , i居宅サービス計画単位, str居宅介護支援事業所の状態_43 _
                                                                , str包括支援センター等の状態_44 _
                                                                , cHksyo.HokatuJigyosyoNo, str包括支援センター, cHksyo.HokatuSemonninNo, i包括支援センター単位 _
                                                                , str種類1, cHksyo.Syuruibetu_GendoGaku_1 _
                                                                , str種類2, cHksyo.Syuruibetu_GendoGaku_2 _
                                                                , str種類3, cHksyo.Syuruibetu_GendoGaku_3 _
                                                                , i給付率, cHksyo.SinseiKubun, サービス開始年月日, サービス終了年月日, i本証_認定有効期間_開始, i本証_認定有効期間_終了, cHksyo.hyojiKaisiBi, cHksyo.hyojiSyuryoBi, cHksyo.NinteiBi)
                        保険証情報.月末の居宅サービス計画_事業区分 = str事業区分
                        保険証情報.月末の包括支援センター_事業区分 = str包括支援センター_事業区分
                    End If

                    If i = iHKJ_終了TEMP Then
                        If "" <> cHksyo.SiteiJigyosyoNo43_Tanto Then
                            提供票実績報告用_担当者名 = cHksyo.SiteiJigyosyoNo43_Tanto
                        End If
                    End If
                End If
            Next i

            Is保険証期限切れ = False

            ' The expiry check uses the caller's original date, not the narrowed start. Under the
            ' new logic, the range end day is checked instead.
            cHksyo = .GetHokensyoInf(i対象年月日, False, "")

            If 0 < i新ロジック_被保険者番号変更による被保険者証_開始日 AndAlso 0 < i新ロジック_被保険者番号変更による被保険者証_終了日 Then
                cHksyo = .GetHokensyoInf(fc.d日付関係.西暦YMD_Date日指定(i終了日_実データ, i新ロジック_被保険者番号変更による被保険者証_終了日), True, "")
            End If

            ' Only the monthly schedule and schedule-actual screens report a missing card. They
            ' look up the card for a far-future date to show the latest period, and the message
            ' box is suppressed when the caller passes False.
            If Run.MajorNo = en.タブボタン_番号.月間スケジュール OrElse Run.MajorNo = en.タブボタン_番号.スケジュール実績 Then
                If cHksyo Is Nothing OrElse cHksyo.HihoNo = "" Then
                    Is保険証期限切れ = True

                    Dim SaisyuuHokensyo_Kikan As String = ""
                    cHksyo = .GetHokensyoInf(#12/31/2099#, False, "")
                    If cHksyo.HihoNo = "" Then
                        SaisyuuHokensyo_Kikan = "(なし)"
                    Else
                        SaisyuuHokensyo_Kikan = "(" & fc.d日付関係.和暦YMD(cHksyo(False), False) & " ～ "
                        SaisyuuHokensyo_Kikan = SaisyuuHokensyo_Kikan & fc.d日付関係.和暦YMD(cHksyo.syuryoBi(False), False) & ")"
                    End If

                    If is保険証なしメッセージ表示 Then
                        Dim Msg As String
                        Msg = .simei & "さんの [" & fc.d日付関係.和暦YM(i対象年月初, False) & "] の保険証が存在しません" & vbCrLf & vbCrLf & " - 直近の保険証期間 " & SaisyuuHokensyo_Kikan

                        MsgBox(Msg)
                    End If
                End If

            End If
            ' The expiry flag is set on every screen, not just the schedule screens.
            If cHksyo Is Nothing OrElse cHksyo.HihoNo = "" Then
                Is保険証期限切れ = True
            End If

            Dim iHKD_作成区分 As String
            ' Uses whichever card cHksyo last holds. On the schedule screens with no card, that is
            ' the far-future card.
            iHKD_作成区分 = Set作成区分(cHksyo.SiteiJigyosyoNo43_Jno, cHksyo.IsYobo)

            ' Passes the possibly narrowed range start as the billing date. The kana name is built
            ' as family and given name joined by a space.
            Set利用者情報(iKey_利用者, .simei, .KanaSei & " " & .KanaMei, .birth, .seibetu _
                      , i対象年月初, 保険証情報 _
                      , iHKD_作成区分, .serviceKaisiBi, .ServiceSyuryoBi, .serviceSyuryoRiyu)
            Me.利用者請求書_お支払い方法 = cRiyosya(fc.d日付関係.西暦YM_Int(i対象年月日))
            If "その他" = .支払方法 Then
                Me.利用者請求書_お支払い方法 = .支払方法_その他
            End If
            ' Admission and discharge are worked out only on facility builds.
            If fc.Is施設系 Then
                '   特養か老健版が介護予定の中にいる

                If fc.Is特養版 Then
                    Me.Is旧措置 = ("1" = .旧措置入所者)
                ElseIf fc.Is老健版 Then
                ElseIf fc.Is生活介護版 Then
                End If

                Dim i入所年月日 As Date
                Dim str入所前の状態 As String
                Dim i退所年月日 As Date
                Dim str退所後の状態 As String
                i入所年月日 = Nothing
                str入所前の状態 = ""
                i退所年月日 = Nothing
                str退所後の状態 = ""
                ' Reads the admission history as of the range start; the mid-month searches below
                ' pass True instead of False.
                .s_Get施設入所日By入退所履歴(i対象年月初, i入所年月日, str入所前の状態, i退所年月日, str退所後の状態, False)
                '****************
                Me.入所前の状況 = Mid(str入所前の状態, 1, 1) '   入所前の状況(施設の場合は、先頭1文字を取り出す)
                Me.入所年月日 = i入所年月日
                ' With a legacy mid-month change in the latter half, an admission earlier than the
                ' new card's start is moved to that start, and the prior state becomes "8".
                If mAdo.isNullDate(i月途中被保番号変更時_開始年月日) = False AndAlso is月内被保番号変更あり_月の前半 = False Then
                    '   月の後半にて入所
                    If Me.入所年月日 < i月途中被保番号変更時_開始年月日 Then
                        '   証が切り替わり入所日も更新する必要がある
                        Me.入所年月日 = i月途中被保番号変更時_開始年月日
                        Me.入所前の状況 = "8"
                    End If
                End If
                ' This relies on 請求年月_月初, which Set利用者情報 assigned above. In the first-half case,
                ' the loop walks back from the new-logic end day to day 1 and stops at the latest
                ' day with an admission; only when that day is the end day is discharge set to it
                ' with state "5". Example: end day 15, admitted on the 15th, gives discharge on
                ' the 15th.
                If 月途中の証変情報 = en月途中の証変情報.一ヶ月全体 Then
                ElseIf 月途中の証変情報 = en月途中の証変情報.月の前半 Then
                    If 0 < Me.新ロジックによる被保険者証切り替わりを考慮した終了日付 Then  '   新ロジックによる被保険者証
                        For i = Me.新ロジックによる被保険者証切り替わりを考慮した終了日付 To 1 Step -1
                            Dim i日付 As Date
                            i日付 = fc.d日付関係.西暦YMD_Date日指定(Me.請求年月_月初, i)
                            Dim i被保険者証変更による施設入所日 As Date = Nothing
                            Dim i被保険者証変更による前の状況 As String = ""
                            Dim i被保険者証変更による退所日 As Date = Nothing
                            Dim i被保険者証変更による後の状況 As String = ""
                            .s_Get施設入所日By入退所履歴(i日付, i被保険者証変更による施設入所日, i被保険者証変更による前の状況, i被保険者証変更による退所日, i被保険者証変更による後の状況, True)
                            If mAdo.isNullDate(i被保険者証変更による施設入所日) = False Then
                                If i = Me.新ロジックによる被保険者証切り替わりを考慮した終了日付 Then
                                    i退所年月日 = i日付
                                    str退所後の状態 = "5"
                                End If
                                Exit For
                            End If
                        Next
                    End If
                ElseIf 月途中の証変情報 = en月途中の証変情報.月の後半 Then
                    ' In the latter-half case, the loop walks from end day back to start day. At
                    ' the latest admitted day, discharge is cleared when there is none or it falls
                    ' later, and set to that day with the recorded state when they match.
                    If 0 < Me.新ロジックによる被保険者証切り替わりを考慮した開始日付 Then  '   新ロジックによる被保険者証
                        For ii = Me.新ロジックによる被保険者証切り替わりを考慮した終了日付 To Me.新ロジックによる被保険者証切り替わりを考慮した開始日付 Step -1
                            Dim i日付 As Date
                            i日付 = fc.d日付関係.西暦YMD_Date日指定(Me.請求年月_月初, ii)
                            Dim i被保険者証変更による施設入所日 As Date = Nothing
                            Dim i被保険者証変更による前の状況 As String = ""
                            Dim i被保険者証変更による退所日 As Date = Nothing
                            Dim i被保険者証変更による後の状況 As String = ""
                            .s_Get施設入所日By入退所履歴(i日付, i被保険者証変更による施設入所日, i被保険者証変更による前の状況, i被保険者証変更による退所日, i被保険者証変更による後の状況, True)
                            If mAdo.isNullDate(i被保険者証変更による施設入所日) = False Then
                                If mAdo.isNullDate(i被保険者証変更による退所日) OrElse i日付 < i被保険者証変更による退所日 Then
                                    '   月途中で退所していない
                                    '   施設で入所しているし、月途中はいない
                                    i退所年月日 = Nothing
                                    str退所後の状態 = ""
                                ElseIf i日付 = i被保険者証変更による退所日 Then
                                    '   施設入所月末も退所している
                                    i退所年月日 = i日付
                                    str退所後の状態 = i被保険者証変更による後の状況
                                End If
                                Exit For
                            End If
                        Next
                    End If
                End If

                Me.退所年月日 = i退所年月日
                Me.退所後の状態 = str退所後の状態

                ' A discharge in a later year-month than the target is dropped, so only discharges
                ' inside or before the billed month remain.
                If fc.d日付関係.西暦YM_Int(i対象年月日) < fc.d日付関係.西暦YM_Int(Me.退所年月日) Then
                    Me.退所年月日 = Nothing
                    Me.退所後の状態 = ""
                End If

                ' With a legacy first-half change, discharge becomes the old card's end with state
                ' "5" unless it already falls on or before that end.
                If mAdo.isNullDate(i月途中被保番号変更時_開始年月日) = False Then
                    '   月途中変更の月

                    If is月内被保番号変更あり_月の前半 Then
                        '   月の前半
                        If mAdo.isNullDate(Me.退所年月日) OrElse i月途中被保番号変更時_終了年月日 < Me.退所年月日 Then
                            '   月の前半に新証に切り替わる場合、前半で退所していない or 月の前半での退所あり
                            '   月途中変更に切り替わる月程は、月末に退所あり

                            Me.退所年月日 = i月途中被保番号変更時_終了年月日
                            Me.退所後の状態 = "5"
                        End If
                    End If
                End If
            End If

            ' The care manager is always taken from the cached user; these fields exist so they
            ' can also be typed in.
            Me.ケアマネージャ_氏名 = .TantosyaSimei
            Me.ケアマネージャ_専門員番号 = .TantosyaSenmoninNo

        End With

    End Sub


    ''' <summary>
    ''' Stores the shared user fields, moves the month start when the certification begins
    ''' mid-month, fills the certification flags and finally clears the schedule info.
    ''' </summary>
    Public Sub Set利用者情報(ByVal iFK_利用者 As String, ByVal i氏名 As String, ByVal i氏名_フリガナ As String, ByVal i生年月日 As Date _
                           , ByVal i性別 As String _
                           , ByVal i請求年月日 As Date, ByVal i保険証情報 As c請求_保険証情報 _
                           , ByVal i作成区分 As String, ByVal iサービス開始年月日 As Date, ByVal iサービス終了年月日 As Date, ByVal iサービス中止理由 As String)


        With Me
            .FK_利用者 = iFK_利用者
            .氏名 = i氏名
            .氏名_フリガナ = i氏名_フリガナ
            .生年月日 = i生年月日

            .性別 = i性別

            Me.請求年月_月初 = fc.d日付関係.月初(i請求年月日)

            Dim i前月末 As Integer


            ' Walks back from the day before the certification start and stops at the first day
            ' whose care-level entry is empty; the month start becomes the day after it. Example:
            ' start on the 10th with days 6–9 filled and day 5 empty gives the 6th. If no day is
            ' empty, the loop ends at 0 and gives the 1st.
            If (.請求年月_月初 < i保険証情報.認定有効期間_開始) Then
                i前月末 = 0
                i前月末 = fc.d日付関係.日付D_Int(i保険証情報.認定有効期間_開始) - 1
                For i前月末 = i前月末 To 1 Step -1
                    If "" = i保険証情報.要介護リスト(i前月末) Then
                        Exit For
                    End If
                Next
                i前月末 = i前月末 + 1 '   認定が変わった日にち

                .請求年月_月初 = DateSerial(Year(.請求年月_月初), Month(.請求年月_月初), i前月末)
            End If
            .保険証情報 = i保険証情報
            .作成区分 = i作成区分

            .サービス開始年月日 = iサービス開始年月日
            .サービス終了年月日 = iサービス終了年月日

            .サービス中止理由 = iサービス中止理由

            Call m認証.Get新認証番号(Me.認証サービス種類)

        End With

        ' Runs after every field is set.
        Clearスケジュール情報()

    End Sub

    ''' <summary>
    ''' Example: provider number "9999999999" gives self-created even for preventive cards. Any
    ''' other number gives "3." when preventive, else "1.".
    ''' </summary>
    Public Shared Function Set作成区分(ByVal i事業所番号 As String, ByVal iIs予防 As Boolean) As String
        Dim i作成区分 As String
        i作成区分 = "1. 居宅介護支援事業所作成"
        If "9999999999" = i事業所番号 Then
            i作成区分 = "2. 被保険者自己作成"
        Else
            If iIs予防 Then
                i作成区分 = "3. 介護予防支援事業者作成"
            End If
        End If
        Set作成区分 = i作成区分
    End Function

    ''' <summary>
    ''' Reads public-expense rows whose validity overlaps the month of i対象年月日 into a fresh 公費リスト,
    ''' using the caller's database object or a default one.
    ''' </summary>
    Public Sub Make公費情報(ByVal i対象年月日 As Date, Optional ByVal adoObj As cAdo = Nothing, Optional ByVal is提供証明書で参照するためのリスト As Boolean = False)
        Dim iHKJ_月初 As String
        Dim iHKJ_月末 As String
        iHKJ_月初 = fc.d日付関係.西暦YMD(fc.d日付関係.月初(i対象年月日))
        iHKJ_月末 = fc.d日付関係.西暦YMD(fc.d日付関係.月末(i対象年月日))

        Dim cRiyosya As cCashRiyosya
        cRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
        ' Cleared first so a month with no rows leaves the cached plan fields empty. Each row read
        ' below overwrites them, so the last row wins.
        If cRiyosya.PK_Key <> "" Then
            cRiyosya.プラン対象年月_KohiSeido = ""
            cRiyosya.プラン対象年月_KohiFutansyaNo = ""
            cRiyosya.プラン対象年月_KohiJukyusyaNo = ""
            cRiyosya.プラン対象年月_KohiKaisiBi = Nothing
            cRiyosya.プラン対象年月_KohiSyuryoBi = Nothing
        End If

        Me.公費リスト = New List(Of c請求_公費情報)
        Dim str条件 As String
        ' Overlap test: starts on or before month end and ends on or after month start. Single
        ' quotes in the key are doubled for the SQL literal.
        str条件 = String.Format("[FK_利用者] = '{0}' And ([有効期間_開始] <= '{1}') And ('{2}' <= [有効期間_終了])", Replace(Me.FK_利用者, "'", "''"), iHKJ_月末, iHKJ_月初)
        If adoObj Is Nothing Then
            adoObj = fc.AdoObj_Seq
        End If
        adoObj.GetRs_SelectAll("M_利用者情報_公費", str条件, "")
        Do Until adoObj.EOF
            Dim hyoji As Integer = 0  '何番目に表示するか
            Dim sd As c請求_公費情報.KOHI_INFX = Nothing  '給付率,有効期間開始日付,有効期間終了日付
            Dim サービス種類リスト As New Dictionary(Of String, Boolean)
            ' Rate, display position and service-kind flags come from the 制度 as of month end.
            c請求_公費情報.Get公費制度情報(adoObj.GetString("制度"), DateJp.CDate(iHKJ_月末), sd, サービス種類リスト)
            ' Outside the 医療院 build, a 制度 whose hobetu is 10 keeps its service kinds but with
            ' every flag set to False.
            If fc.Is介護医療院版 = False Then
                If sd.hobetu = 10 Then
                    For i As Integer = 0 To サービス種類リスト.Keys.Count - 1
                        サービス種類リスト(サービス種類リスト.Keys(i)) = False
                    Next
                End If
            End If

            Call Add公費情報(i対象年月日, sd.hyojiIndex, adoObj.GetString("公費負担者番号"), adoObj.GetString("公費受給者番号"), adoObj.GetString("制度"), adoObj.GetDate("有効期間_開始"), adoObj.GetDate("有効期間_終了"), sd.percent, sd.IsHokenKyufuritu, mAdo.Null2Int(adoObj.GetInt("利用者負担額")), サービス種類リスト)

            If cRiyosya.PK_Key <> "" Then
                cRiyosya.プラン対象年月_KohiSeido = adoObj.GetString("制度")
                cRiyosya.プラン対象年月_KohiFutansyaNo = adoObj.GetString("公費負担者番号")
                cRiyosya.プラン対象年月_KohiJukyusyaNo = adoObj.GetString("公費受給者番号")
                cRiyosya.プラン対象年月_KohiKaisiBi = adoObj.GetDate("有効期間_開始")
                cRiyosya.プラン対象年月_KohiSyuryoBi = adoObj.GetDate("有効期間_終了")
            End If
            adoObj.MoveNext()
        Loop
        Dim 計算用_本人負担額 As Integer
        ' Each entry's working burden starts as a copy of its 本人負担額1.
        For Each InfX As c請求_公費情報 In Me.公費リスト
            計算用_本人負担額 = InfX.本人負担額1
            InfX.計算用_本人負担額 = 計算用_本人負担額
        Next
        ' In the certificate 10割 mode, the billing list is emptied. The built list is kept for the
        ' meal and residence reference only when the caller asks for it; otherwise that reference
        ' list is left empty.
        If Me.Isサービス提供証明書印刷中 AndAlso PropIni.サービス提供証明書印刷_利用者負担10割 Then
            _公費リスト_提供証明書での食費_居住費の参照用 = New List(Of c請求_公費情報)
            If is提供証明書で参照するためのリスト Then
                _公費リスト_提供証明書での食費_居住費の参照用 = Me.公費リスト
            End If
            Me.公費リスト = New List(Of c請求_公費情報)
        End If
    End Sub
    Public Sub Add公費情報(ByVal i対象年月 As Date, ByVal i項番 As Integer, ByVal i公費負担者番号 As String, ByVal i公費受給者番号 As String _
                                            , ByVal i制度 As String, ByVal i有効期間_開始 As Date, ByVal i有効期間_終了 As Date _
                                            , ByVal i公費の給付率 As Integer, ByVal iIs保険給付率考慮 As Boolean _
                                            , ByVal i本人負担額 As Integer _
                                            , ByRef iサービス種類リスト As Dictionary(Of String, Boolean))
        ' Adds the entry using the user's H-number flag.
        c請求_公費情報.Add(Me.公費リスト, i対象年月, i項番, i公費負担者番号, i公費受給者番号, i制度, i有効期間_開始, i有効期間_終了, i公費の給付率, iIs保険給付率考慮, i本人負担額, iサービス種類リスト, Me.Is被保番号がHの利用者)
    End Sub
    Public Sub Adj公費情報()
        c請求_公費情報.公費テーブル調整(Me.公費リスト)
    End Sub
    ''' <summary>
    ''' Reads burden-reduction rows overlapping the month into a fresh 負担額減額リスト, writing the last
    ''' row's 制度 and period back to the cached user.
    ''' </summary>
    Public Sub Make負担額減額(ByVal i対象年月日 As Date, Optional ByVal adoObj As cAdo = Nothing)
        Dim iHKJ_月初 As String
        Dim iHKJ_月末 As String
        iHKJ_月初 = fc.d日付関係.西暦YMD(fc.d日付関係.月初(i対象年月日))
        iHKJ_月末 = fc.d日付関係.西暦YMD(fc.d日付関係.月末(i対象年月日))
        Dim cRiyosya As cCashRiyosya
        cRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
        If cRiyosya.PK_Key <> "" Then
            cRiyosya.プラン対象年月_FutanSeido = ""
            cRiyosya.プラン対象年月_FutanKaisiBi = Nothing
            cRiyosya.プラン対象年月_FutanSyuryoBi = Nothing
        End If

        Me.負担額減額リスト = New List(Of c請求_負担額減額)
        Dim str制度_施設サービス As String
        str制度_施設サービス = "種類51_老人福祉施設"
        ' Slot 13 reads the 54 column instead of 51 only when that debug setting is on.
        If PropIni.IsDebug_小規模特養_認証済み Then
            str制度_施設サービス = "種類54_小規模特養"
        End If
        Dim arr制度_施設サービス(23) As String
        arr制度_施設サービス(0) = "種類11_訪問介護"
        arr制度_施設サービス(1) = "種類12_訪問入浴"
        arr制度_施設サービス(2) = "種類13_訪問看護"
        arr制度_施設サービス(3) = "種類14_訪問リハ"

        arr制度_施設サービス(4) = "種類15_通所介護"
        arr制度_施設サービス(5) = "種類16_通所リハ"

        arr制度_施設サービス(6) = "種類17_用具貸与"
        arr制度_施設サービス(7) = "種類21_短期生活"
        arr制度_施設サービス(8) = "種類22_短期老健"
        arr制度_施設サービス(9) = "種類23_短期医療"
        arr制度_施設サービス(10) = "種類31_療養指導"
        arr制度_施設サービス(11) = "種類32_痴呆共同"

        arr制度_施設サービス(12) = "種類33_特定施設"
        arr制度_施設サービス(13) = str制度_施設サービス
        arr制度_施設サービス(14) = "種類52_老人保健施設"
        arr制度_施設サービス(15) = "種類71_地域密着夜間対応訪問介護"
        arr制度_施設サービス(16) = "種類72_地域密着通所介護"
        arr制度_施設サービス(17) = "種類73_小規模多機能"
        arr制度_施設サービス(18) = "種類38_短期痴呆共同"
        arr制度_施設サービス(19) = "種類27_特定施設短期利用"
        arr制度_施設サービス(20) = "種類28_地域特定施設短期利用"
        arr制度_施設サービス(21) = "種類36_地域密着型特定施設"
        arr制度_施設サービス(22) = "種類2A_短期医療院"
        arr制度_施設サービス(23) = "種類55_介護医療院"

        ' These codes pair with the column names above by index. A checked column adds both codes
        ' to the service-kind dictionary.
        Dim arrフラグ_食費_居住費負担判定(23) As String
        arrフラグ_食費_居住費負担判定(0) = "61"
        arrフラグ_食費_居住費負担判定(1) = "62"
        arrフラグ_食費_居住費負担判定(2) = "63"
        arrフラグ_食費_居住費負担判定(3) = "64"
        arrフラグ_食費_居住費負担判定(4) = "65"
        arrフラグ_食費_居住費負担判定(5) = "66"
        arrフラグ_食費_居住費負担判定(6) = "67"

        arrフラグ_食費_居住費負担判定(7) = "24"
        arrフラグ_食費_居住費負担判定(8) = "25"
        arrフラグ_食費_居住費負担判定(9) = "26"
        arrフラグ_食費_居住費負担判定(10) = "34"
        arrフラグ_食費_居住費負担判定(11) = "37"
        arrフラグ_食費_居住費負担判定(12) = "35"

        arrフラグ_食費_居住費負担判定(13) = fc.特養版_サービス種類.ToString
        arrフラグ_食費_居住費負担判定(14) = "52"
        arrフラグ_食費_居住費負担判定(15) = "71"
        arrフラグ_食費_居住費負担判定(16) = "74"
        arrフラグ_食費_居住費負担判定(17) = "75"
        arrフラグ_食費_居住費負担判定(18) = "39"
        arrフラグ_食費_居住費負担判定(19) = "27"
        arrフラグ_食費_居住費負担判定(20) = "28"
        arrフラグ_食費_居住費負担判定(21) = fc_.特定施設版_サービス種類.ToString
        arrフラグ_食費_居住費負担判定(22) = "2B" '  短期医療院
        arrフラグ_食費_居住費負担判定(23) = "55" '  介護医療院

        Dim str条件 As String
        str条件 = String.Format("[FK_利用者] = '{0}' And ([有効期間_開始] <= '{1}') And ('{2}' <= [有効期間_終了])", Replace(Me.FK_利用者, "'", "''"), iHKJ_月末, iHKJ_月初)
        If adoObj Is Nothing Then
            adoObj = fc.AdoObj_Seq
        End If
        adoObj.GetRs_SelectAll("T_利用者情報_負担額", str条件, "")

        Do Until adoObj.EOF
            ' In the certificate 10割 mode, only 制度 4 rows are kept. MoveNext must come before
            ' Continue Do, or the loop would never advance.
            If Me.Isサービス提供証明書印刷中 AndAlso PropIni.サービス提供証明書印刷_利用者負担10割 Then
                If 4 <> fc.ToInt(adoObj.GetString("制度"), False) Then
                    adoObj.MoveNext()
                    Continue Do
                End If
            End If
            Dim サービス種類リスト As New Dictionary(Of String, Boolean)
            Dim i As Integer
            Dim iCtrl As String
            For i = 0 To arr制度_施設サービス.Length - 1
                iCtrl = arr制度_施設サービス(i)
                If adoObj.GetBoolean(iCtrl) Then
                    ' The kind code is characters 3–4 of the column name. Example: "種類11_訪問介護"
                    ' gives "11" plus its paired "61", and "種類2A_短期医療院" gives "2A" plus "2B".
                    If サービス種類リスト.ContainsKey(Mid(iCtrl, 3, 2)) = False Then
                        サービス種類リスト.Add(Mid(iCtrl, 3, 2), True)
                    End If
                    サービス種類リスト.Item(Mid(iCtrl, 3, 2)) = True

                    If サービス種類リスト.ContainsKey(arrフラグ_食費_居住費負担判定(i)) = False Then
                        サービス種類リスト.Add(arrフラグ_食費_居住費負担判定(i), True)
                    End If
                    サービス種類リスト.Item(arrフラグ_食費_居住費負担判定(i)) = True
                End If
            Next
            Dim str利用者負担割合_小数点付き As String
            str利用者負担割合_小数点付き = adoObj.GetString("利用者負担割合_小数点付き")
            Dim d利用者負担割合 As Double
            d利用者負担割合 = 0
            ' Non-numeric or empty text leaves the rate at 0.
            If IsNumeric(str利用者負担割合_小数点付き) Then
                d利用者負担割合 = Val(str利用者負担割合_小数点付き)
            End If
            Dim d食費居住費負担割合 As Double
            d食費居住費負担割合 = 0
            str利用者負担割合_小数点付き = adoObj.GetString("食費居住費負担割合_小数点付き")
            If IsNumeric(str利用者負担割合_小数点付き) Then
                d食費居住費負担割合 = Val(str利用者負担割合_小数点付き)
            End If

            Dim i食費のみ_軽減率 As Integer
            Dim i居住費のみ_軽減率 As Integer

            i食費のみ_軽減率 = mAdo.Null2Int(adoObj.GetInt("社福_食費のみ_軽減率"))
            i居住費のみ_軽減率 = mAdo.Null2Int(adoObj.GetInt("社福_居住費のみ_軽減率"))
            ' When both social-welfare rates are 0, both take the meal-and-residence rate. CInt
            ' rounds it, with .5 going to the even integer, so 2.5 gives 2.
            If 0 = i食費のみ_軽減率 AndAlso 0 = i居住費のみ_軽減率 Then
                i食費のみ_軽減率 = CInt(d食費居住費負担割合)
                i居住費のみ_軽減率 = i食費のみ_軽減率
            End If
            Call Add負担額減額(i対象年月日, adoObj.GetString("制度"), adoObj.GetDate("有効期間_開始") _
                              , adoObj.GetDate("有効期間_終了"), adoObj.GetString("助成費の支給方法"), adoObj.GetDate("交付年月日") _
                        , d利用者負担割合, i食費のみ_軽減率, i居住費のみ_軽減率 _
                        , mAdo.Null2Int(adoObj.GetInt("特定負担限度額_食費")) _
                        , mAdo.Null2Int(adoObj.GetInt("特定負担限度額_従来型個室")) _
                        , mAdo.Null2Int(adoObj.GetInt("特定負担限度額_多床室")) _
                        , mAdo.Null2Int(adoObj.GetInt("特定負担限度額_ユニット型個室")) _
                        , mAdo.Null2Int(adoObj.GetInt("特定負担限度額_ユニット型準個室")) _
                        , サービス種類リスト, adoObj.GetString("小数点以下の調整方法") _
                        , adoObj.GetString("軽減額の算定方法"), adoObj.GetString("備考"))

            ' Each row overwrites these, so the cached user keeps the last row read.
            If cRiyosya.PK_Key <> "" Then
                cRiyosya.プラン対象年月_FutanSeido = adoObj.GetString("制度")
                cRiyosya.プラン対象年月_FutanKaisiBi = adoObj.GetDate("有効期間_開始")
                cRiyosya.プラン対象年月_FutanSyuryoBi = adoObj.GetDate("有効期間_終了")

            End If
            adoObj.MoveNext()
        Loop
    End Sub

End Class
