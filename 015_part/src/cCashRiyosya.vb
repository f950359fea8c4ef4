' Caches one person's record from M_利用者_個人 in memory and fills it from the database. LoadData_Ado
' copies one row, the shape MakeSqlText selects, into the public fields and resets hokensyoData.
' The shared LoadData_Hiho, LoadData_Kohi, LoadData_Futan, LoadData_プランと実績状態 and LoadData_入退所情報
' then load related tables for a batch of records, named by a 1-based index list into a record
' array. LoadData_Hiho appends insurance cards newest 認定 start first, and GetHokensyoInf relies on
' that order to end each older card the day before the next newer one starts. The other members
' answer from the cache: the card in force on a day, the admission stay for a date or month, the
' invoice addressee and the payment method for a month.
Imports FCLib
Public Class cCashRiyosya
  ''' <summary>
  ''' Bit flags OR'ed in by LoadData_Hiho: 1 when a card repeats a period and care level already
  ''' loaded, 2 when a card's 支援事業者 notification dates fail its checks. Both can be set at once,
  ''' giving 3.
  ''' </summary>
  Public errStatus As Integer

  ''' <summary>
  ''' Holds only the latest message, because each failing check in LoadData_Hiho overwrites whatever
  ''' an earlier check wrote.
  ''' </summary>
  Public errMsg As String

  ''' <summary>
  ''' Together with errHokensyoSyuryoBi, holds the display period of the card that last set a bit in
  ''' errStatus.
  ''' </summary>
  Public errHokensyoKaisiBi As Date

  Public errHokensyoSyuryoBi As Date

  Public 更新キー As String

  Public PK_Key As String

  ''' <summary>
  ''' ExecSelect skips records whose flag is False unless its isIncludeMuko argument is True.
  ''' </summary>
  Public IsYuko As Boolean

  Public Is自立 As Boolean

  Public IsKeikakusyo As Boolean

  Public Sei As String

  Public Mei As String

  ''' <summary>
  ''' LoadData_Ado sets this to 1 to 10, the position in its 行 table of the entry holding the first
  ''' character of KanaSei, or to 11 when no entry matches or KanaSei is empty.
  ''' </summary>
  Public YomiIndex As Integer

  Public KanaSei As String

  Public KanaMei As String

  Public seibetu As String

  Public birth As Date

  Public 旧措置入所者 As String

  Public Setai As String

  Public Is中山間地域に居住 As Boolean

  Public Is独居高齢者 As Boolean

  Public Is高齢者住宅版_入居の利用者 As Boolean

  Public yubinNo As String

  ''' <summary>
  ''' Built by LoadData_Ado by joining JusyoKen, JusyoSiku, JusyoSonota1 and JusyoSonota2 with no
  ''' separator. The Renraku, Syujii, 歯科医, 薬局 and 医療情報3 address fields are built the same way from
  ''' their own parts.
  ''' </summary>
  Public jusyo As String

  Public JusyoKen As String

  Public JusyoSiku As String

  Public JusyoSonota1 As String

  Public JusyoSonota2 As String

  Public TEL As String

  Public TEL_keitai As String

  Public FAX As String

  Public EMail As String

  Public 備考 As String

  Public 家族図 As String

  Public Is対象サービス種類_老健 As Boolean

  Public Is対象サービス種類_特養 As Boolean

  Public Renraku1_Simei As String

  Public Renraku1_Kankei As String

  Public Renraku1_YubinNo As String

  Public Renraku1_Jusyo As String

  Public Renraku1_JusyoKen As String

  Public Renraku1_JusyoSiku As String

  Public Renraku1_JusyoSonota1 As String

  Public Renraku1_JusyoSonota2 As String

  Public Renraku1_TEL As String

  Public Renraku1_TEL_Keitai As String

  Public Renraku1_FAX As String

  Public Renraku1_EMail As String

  Public Renraku2_Simei As String

  Public Renraku2_Kankei As String

  Public Renraku2_YubinNo As String

  Public Renraku2_Jusyo As String

  Public Renraku2_JusyoKen As String

  Public Renraku2_JusyoSiku As String

  Public Renraku2_JusyoSonota1 As String

  Public Renraku2_JusyoSonota2 As String

  Public Renraku2_TEL As String

  Public Renraku2_TEL_Keitai As String

  Public Renraku2_FAX As String

  Public Renraku2_EMail As String

  Public Renraku3_Simei As String

  Public Renraku3_Kankei As String

  Public Renraku3_YubinNo As String

  Public Renraku3_Jusyo As String

  Public Renraku3_JusyoKen As String

  Public Renraku3_JusyoSiku As String

  Public Renraku3_JusyoSonota1 As String

  Public Renraku3_JusyoSonota2 As String

  Public Renraku3_TEL As String

  Public Renraku3_TEL_Keitai As String

  Public Renraku3_FAX As String

  Public Renraku3_EMail As String

  Public Syujii_Simei As String

  Public Syujii_ByoinMei As String

  Public Syujii_ByoinKaMei As String

  Public Syujii_YubinNo As String

  Public Syujii_Jusyo As String

  Public Syujii_JusyoKen As String

  Public Syujii_JusyoSiku As String

  Public Syujii_JusyoSonota1 As String

  Public Syujii_JusyoSonota2 As String

  Public Syujii_TEL As String

  Public Syujii_FAX As String

  Public 歯科医_氏名 As String

  Public 歯科医_病院名 As String

  Public 歯科医_病院科名 As String

  Public 歯科医_郵便番号 As String

  Public 歯科医_住所 As String

  Public 歯科医_住所_都道府県 As String

  Public 歯科医_住所_市区町村 As String

  Public 歯科医_住所_その他1 As String

  Public 歯科医_TEL As String

  Public 歯科医_FAX As String

  Public 医療情報3_氏名 As String

  Public 医療情報3_病院名 As String

  Public 医療情報3_病院科名 As String

  Public 医療情報3_郵便番号 As String

  Public 医療情報3_住所 As String

  Public 医療情報3_住所_都道府県 As String

  Public 医療情報3_住所_市区町村 As String

  Public 医療情報3_住所_その他1 As String

  Public 医療情報3_住所_その他2 As String

  Public 医療情報3_TEL As String

  Public 医療情報3_FAX As String

  Public 薬局_担当者名 As String

  Public 薬局_薬局名 As String

  Public 薬局_郵便番号 As String

  Public 薬局_住所 As String

  Public 薬局_住所_都道府県 As String

  Public 薬局_住所_市区町村 As String

  Public 薬局_住所_その他1 As String

  Public 薬局_TEL As String

  Public 薬局_FAX As String

  Public 請求書_送付先 As String

  ''' <summary>
  ''' The stored value; the default property _p支払い方法 either returns it unchanged or blanks it for a
  ''' given month.
  ''' </summary>
  Public 支払方法 As String

  Public 支払方法_その他 As String

  Public 引落とし銀行番号 As String

  Public 引落とし銀行名 As String

  Public 引落とし銀行名_カナ As String

  Public 引落とし銀行支店番号 As String

  Public 引落とし銀行支店名 As String

  Public 引落とし銀行支店名_カナ As String

  Public 預金科目 As String

  Public 口座番号 As String

  Public 預金者名 As String

  Public 預金者名_カナ As String

  Public 顧客番号 As String

  Public 新規コード As String

  Public 口座振替_開始日 As Date

  Public 口座振替_終了日 As Date

  ''' <summary>
  ''' When True, _p支払い方法 returns 支払方法 without looking at the 口座振替 period.
  ''' </summary>
  Public 引落し必須項目チェックなし As Boolean

  Public 写真データKey As String

  Public serviceKaisiBi As Date

  Public ServiceSyuryoBi As Date

  Public serviceSyuryoRiyu As String

  Public TantosyaId As String

  Public TantosyaMei As String

  Public TantosyaSimei As String

  Public TantosyaSenmoninNo As String

  Public SisetuNyusyoBi As Date

  Public SisetuTaisyoBi As Date

  Public TokuyoKyusoti As String

  Public TaisyoGoJokyo As String

  Public TokuyoKyojuSyurui As String

  Public S14_TaiinBi As Date

  Public S16_TaiinBi As Date

  ''' <summary>
  ''' This group is set by LoadData_Hiho from a card whose 認定 period covers the month end of the
  ''' current day. When no loaded card covers it, the fields keep their earlier values.
  ''' </summary>
  Public システム当月_HihoHokensyaNo As String

  Public システム当月_HihoHihoNo As String

  Public システム当月_HihoYokaigodo As String

  Public システム当月_HihoKaisiBi As Date

  Public システム当月_HihoSyuryoBi As Date

  ''' <summary>
  ''' Slot 3 is taken when its number is set and its notification date is on or before that month
  ''' end, then slot 2 on the same test. Otherwise slot 1 is used whatever its date.
  ''' </summary>
  Public システム当月_HihoJigyosyo43 As String

  Public システム当月_HihoIsTajigyosyo As Boolean

  Public システム当月_HihoIsYobo As Boolean

  ''' <summary>
  ''' LoadData_Kohi clears this group for every target record and then fills it from the 公費 row it
  ''' reads last for that record.
  ''' </summary>
  Public システム当月_KohiSeido As String

  Public システム当月_KohiFutansyaNo As String

  Public システム当月_KohiJukyusyaNo As String

  Public システム当月_KohiKaisiBi As Date

  Public システム当月_KohiSyuryoBi As Date

  Public プラン対象年月_KohiSeido As String

  Public プラン対象年月_KohiFutansyaNo As String

  Public プラン対象年月_KohiJukyusyaNo As String

  Public プラン対象年月_KohiKaisiBi As Date

  Public プラン対象年月_KohiSyuryoBi As Date

  ''' <summary>
  ''' LoadData_Futan fills this group only when the row's 制度 converts to a number from 1 to 4;
  ''' otherwise the fields stay blank.
  ''' </summary>
  Public システム当月_FutanSeido As String

  Public システム当月_FutanKaisiBi As Date

  Public システム当月_FutanSyuryoBi As Date

  Public プラン対象年月_FutanSeido As String

  Public プラン対象年月_FutanKaisiBi As Date

  Public プラン対象年月_FutanSyuryoBi As Date

  Public 印刷用_認知症度 As String

  Public 印刷用_要介護度 As String

  Public 印刷用_有効期間_開始 As Date

  Public 印刷用_有効期間_終了 As Date

  Public 印刷用_終了期限_マーク As String

  Public 印刷用_負担割 As String

  Public 直前の要介護度 As String

  Public 印刷ソート用_保険者_被保番号 As String

  ''' <summary>
  ''' 1-based. LoadData_Ado's ReDim leaves only slot 0, which never holds a card. AddHokensyoInf
  ''' appends from slot 1 in the order LoadData_Hiho reads rows, newest 認定 start first.
  ''' </summary>
  Public hokensyoData() As cCashHokensyo

  ''' <summary>
  ''' Set by LoadData_Hiho from the card GetHokensyoInf picks for the current day. It stays White
  ''' unless that card's selected support office number is set and differs from both office numbers
  ''' returned by Get自社情報_JigyosyoNo.
  ''' </summary>
  Public TajigyosyoColor As Color

  ''' <summary>
  ''' LoadData_Hiho only ever sets this to White, and only when TajigyosyoColor is White; any other
  ''' value survives the load.
  ''' </summary>
  Public GyoColor As Color

  Public SaisinKohiKaisiBi As Date

  Public SaisinKohiSyuryoBi As Date

  ''' <summary>
  ''' Read from the 特定入所者_開始日付 and 特定入所者_終了日付 columns that MakeSqlText adds to the selected row.
  ''' </summary>
  Public SaisinFutan4_Tokutei_KaisiBi As Date

  Public SaisinFutan4_Tokutei_SyuryoBi As Date

  Public Keikakusyo_SakuseiBi As Date

  Public Keikakusyo_KijunNo As Long

  Public Keikakusyo_No As Long

  Public YoboKeikakusyo_KijunBi As Date

  Public YoboKeikakusyo_KijunNo As Long

  Public YoboKeikakusyo_MaxNo As Long

  Public KosinBi_Week As Date

  Public KosinBi_Month As Date

  Public KosinBi_PlanNengetu As Long

  ''' <summary>
  ''' LoadData_プランと実績状態 sets this for the month in mFirstCare_共通情報.Selected基準年月. It is empty when no
  ''' plan row exists for that month.
  ''' </summary>
  Public planJotai As String

  Public KosinBi_JissekiNengetu As Long

  Public JissekiJotai As String

  Public Is請求対象外 As Boolean

  Public プランメインの担当者ID As String

  Public 実績メインの担当者ID As String

  Public KosinBi_Sisetu_JissekiNengetu As Long

  Public 付帯サービス_件数 As Integer

  Public 実施担当者_件数 As Integer

  Public KosinBi_Accessment As Date

  Public KosinBi_Keikakusyo1_2 As Date

  Public KosinBi_Keikakusyo4 As Date

  Public KosinBi_Keikakusyo5 As Date

  Public KosinBi_KeikakusyoSienKeika As Date

  Public KosinBi_KeikakusyoMonitering As Date

  Public KosinBi_KeikakusyoHyoka As Date

  Public KosinBi_Keikakusyo_Yobo1 As Date

  Public KosinBi_Keikakusyo_Yobo6 As Date

  Public KosinBi_Keikakusyo_Yobo7 As Date

  Public A_包括的自立支援プログラム_最新作成番号 As Integer

  Public A_包括的自立支援プログラム_最新作成日 As Date

  Public A_認定調査_最新作成日 As Date

  Public A_認定調査_最新作成番号 As Integer

  Public N_ケア情報_最新作成日 As Date

  Public N_ケア情報_最新作成番号 As Integer

  Public A_簡易アセスメント_最新作成日 As Date

  Public A_簡易アセスメント_最新作成番号 As Integer

  Public A_ガイドライン_最新作成日 As Date

  Public A_ガイドライン_最新作成番号 As Integer

  Public A_ガイドライン_認定調査実施日 As Date

  Public A_ガイドライン_認定調査作成番号 As Integer

  Public K_基本調査票_最新作成日 As Date

  Public K_基本調査票_最新作成番号 As Integer

  Public K_サービス計画書_最新作成日 As Date

  Public K_サービス計画書_最新作成番号 As Integer

  Public K_会議要点_最新作成日 As Date

  Public K_会議要点_回数 As Integer

  Public K_照会内容_最新作成日 As Date

  Public K_照会内容_回数 As Integer

  Public K_モニタリング_最新作成日 As Date

  Public K_モニタリング_回数 As Integer

  Public K_予防S計画書_最新作成日 As Date

  Public K_予防S計画書_最新作成番号 As Integer

  Public K_予防評価表_最新作成日 As Date

  Public K_利用申し込み_最新作成日 As Date

  Public K_利用申し込み_回数 As Integer

  Public K_モニタリング_総括_最新作成日 As Date

  Public K_モニタリング_総括_回数 As Integer

  Public K_経過記録_最新作成日 As Date

  Public K_経過記録_回数 As Integer

  Public K_提供_経過記録_最新作成日 As Date

  Public K_提供_経過記録_回数 As Integer

  Public K_注意事項_最新作成日 As Date

  Public K_注意事項_回数 As Integer

  Public K_報告連絡_最新作成日 As Date

  Public K_報告連絡_回数 As Integer

  Public K_訪問介護計画書_最新作成日 As Date

  Public K_訪問介護計画書_最新作成番号 As Integer

  Public K_訪問看護計画書_最新作成日 As Date

  Public K_訪問看護計画書_最新作成番号 As Integer

  Public K_訪問看護報告書_最新作成日 As Date

  Public K_通所介護計画書_最新作成日 As Date

  Public K_通所介護計画書_最新作成番号 As Integer

  Public 居宅療養計画書_最終更新日 As Date

  Public 居宅療養計画書_提供書到着 As String

  Public 療養管理_在宅医療計画書_最終更新日 As Date

  Public 療養管理_支援向け診療情報提供書_最終更新日 As Date

  Public 主治医意見書_最新作成番号 As Integer

  Public 主治医意見書_最新作成日 As Date

  Public SK_リハビリ計画_最新作成日 As Date

  Public SK_リハビリ計画_最新作成番号 As Integer

  Public SK_栄養ケア計画_最新作成日 As Date

  Public SK_栄養ケア計画_最新作成番号 As Integer

  Public SK_栄養ケアモニタリング_最新作成日 As Date

  Public SK_栄養ケアモニタリング_最新作成番号 As Integer

  Public SK_栄養スクリーニング_アセスメント_モニタリング_最新実施日 As Date

  Public SK_栄養スクリーニング_アセスメント_モニタリング_回数 As Integer

  Public SK_栄養ケア計画_最新計画書番号 As Integer

  Public SK_栄養ケア計画_最新作成変更日 As Date

  Public R4_入所前_作成番号 As Integer

  Public R4_入所後_作成番号 As Integer

  Public R4_01_インテーク_登録日 As Date

  Public R4_02_適性アセスメント_開始日 As Date

  Public R4_03_専門職コメント_見直し日 As Date

  Public R4_04_判定会議_開催日 As Date

  Public R4_06_ICFアセスメント_入所月数 As String

  Public R4_08_総合計画書2_作成日 As Date

  Public R4_10_モニタリング_評価日 As Date

  Public R4_11_評価_評価日 As Date

  Public R4_12_見直し判定_判定日 As Date

  Public TukiBetuIsYobo As Boolean

  Public TukiBetuHokensyaNo As String

  Public TukiBetuHihoNo As String

  Public TukiBetuKaisiBi As Date

  Public TukiBetuSyuryoBi As Date

  Public TukiBetuHokensyoKigen As Date

  Public TukiBetuYokaigodo As String

  Public TukiBetuSienJigyosyoNo As String

  Public TukiBetuSienJigyosyoTanto As String

  Public TukiBetuTajigyosyoColor As Long

  Public saisinTaisyoNengetu As Long

  Public SaisinTaisyoJotai As String

  Public TukiBetuDspLine As String

  ''' <summary>
  ''' LoadData_Ado reads these from the same 口座振替 and 引落とし columns as 口座振替_開始日 and the 引落とし fields
  ''' above, so after a load both groups hold equal values.
  ''' </summary>
  Public KozaFurikaeKubun As String

  Public KozaFurikaeKaisiBi As Date

  Public KozaFurikaeSyuryoBi As Date

  Public BankNo As String

  Public BankMei As String

  Public BankSitenNo As String

  Public BankSitenMei As String

  Public Kamoku As String

  Public KozaNo As String

  Public YokinsyaMei As String

  Public BankSinkiCode As String

  Public KokyakuNo As String

  Public TogetuJotai As String

  ''' <summary>
  ''' Indexed 0 to 99 by the number in the source column name, so 種類15_通所介護 goes to index 15.
  ''' LoadData_Ado fills only the indexes it reads; the others keep their earlier value, which is
  ''' False on a new instance.
  ''' </summary>
  Public 対象_サービス種類() As Boolean = New Boolean((100 - 1)) {}

  Public 施設利用_申込み状態 As String

  Public 施設利用_申込み状態の年月日 As Date

  Public 入所前の状況 As String

  Public 預り金台帳_最新年月日 As Date

  ''' <summary>
  ''' Shared by every instance, so setting it changes ToString for all records at once. Setting it
  ''' to True makes ToString return PK_Key, while False gives the name text.
  ''' </summary>
  Public Shared IsMakeSortList As Boolean = False

  Public Sub New()
  End Sub

  ''' <summary>
  ''' Trim drops the joining space when one part is empty: Sei "A" with an empty Mei gives "A", not
  ''' "A ".
  ''' </summary>
  Public ReadOnly Property simei() As String
    Get
      Return Trim(Sei & " " & Mei)
    End Get
  End Property

  Public ReadOnly Property simeiKana() As String
    Get
      Return Trim(KanaSei & " " & KanaMei)
    End Get
  End Property

  ''' <summary>
  ''' Keeps the joining space, so the result is always one character longer than the two parts
  ''' together: "ｱ" and "" give "ｱ ".
  ''' </summary>
  Public ReadOnly Property simeiKana_Trimなし() As String
    Get
      Return KanaSei & " " & KanaMei
    End Get
  End Property

  ''' <summary>
  ''' Default indexed property that returns 支払方法 or an empty string for a target month, passed as a
  ''' YYYYMM integer. The period check applies only when m認証.Is売掛金入金管理 is on, the method contains
  ''' 引落, and the no-check flag is off.
  ''' </summary>
  Default Public ReadOnly Property _p支払い方法(ByVal 対象年月_YYYYMMint As Integer) As String
    Get
      If m認証.Is売掛金入金管理 = False Then
        Return 支払方法
      Else
        ' Only methods containing 引落 are period-checked. Any other method, including an empty one,
        ' is returned as stored.
        If InStr(支払方法, "引落") > 0 Then
          If 引落し必須項目チェックなし Then
            Return 支払方法
          Else
            ' Months are compared as YYYYMM integers. With a start month S and an end month E, a
            ' target T returns 支払方法 only when S ≤ T ≤ E. With no end date, any T ≥ S returns it.
            If mAdo.isNullDate(口座振替_開始日) = False Then
              If fc.d日付関係.西暦YM_Int(口座振替_開始日) <= 対象年月_YYYYMMint Then
                If mAdo.isNullDate(口座振替_終了日) Then
                  Return 支払方法
                Else
                  If 対象年月_YYYYMMint <= fc.d日付関係.西暦YM_Int(口座振替_終了日) Then
                    Return 支払方法
                  End If
                End If
              End If
            End If
            ' Reached when the start date is unset, when the target is before the start month, or
            ' when it is after the end month.
            Return ""
          End If
        Else
          Return 支払方法
        End If
      End If
    End Get
  End Property

  ''' <summary>
  ''' Without the shared flag the text is simei, a space and simeiKana: "A B" and "ｱ ｲ" give "A B ｱ
  ''' ｲ".
  ''' </summary>
  Public Overrides Function ToString() As String
    If IsMakeSortList Then
      Return Me.PK_Key
    Else
      Return simei & " " & simeiKana
    End If
  End Function

#Region "Debug.Print 用"

  ''' <summary>
  ''' One-line summary of the key, the name and this month's card: insured number, period, care
  ''' level and support office. The line is marked 【自社】 or &lt;&lt;他社&gt;&gt; from
  ''' システム当月_HihoIsTajigyosyo.
  ''' </summary>
  Public ReadOnly Property _aDebug As String
    Get
      Dim rV As String = ""
      Dim sKaisibi, sSyuryobi As String
      sKaisibi = fc.d日付関係.__和暦YMD_MyDate内部用(Me.システム当月_HihoKaisiBi, "")
      sSyuryobi = fc.d日付関係.__和暦YMD_MyDate内部用(Me.システム当月_HihoSyuryoBi, "")

      Dim sSisetu As String = "【自社】"
      If Me.システム当月_HihoIsTajigyosyo Then
        sSisetu = "<<他社>>"
      End If

      rV = Me.PK_Key & " " & Me.Sei & " " & Me.Mei & " 被保：" & Me.システム当月_HihoHihoNo & " 期間：" & sKaisibi & "～" & sSyuryobi & " " & Me.システム当月_HihoYokaigodo
      rV &= " 支援事：" & Me.システム当月_HihoJigyosyo43 & " " & sSisetu
      Return rV
    End Get
  End Property
#End Region

#Region "施設入所情報"

  ''' <summary>
  ''' Starts empty on every instance. LoadData_入退所情報 clears and refills it, and both
  ''' s_Get施設入所日By入退所履歴 overloads search it.
  ''' </summary>
  Public Property _入退所情報_リスト() As System.Collections.Generic.List(Of cデータ_入退所情報) = New System.Collections.Generic.List(Of cデータ_入退所情報)

#End Region

#Region "レコード取得(mRiyosyaと世帯の連絡先)"

  ''' <summary>
  ''' Returns in sl the indexes into cr of the records that pass the validity filter and IsKanaYomi
  ''' for yomi. sl is 1-based, with slot 0 unused, and the indexes are kept in their original cr
  ''' order.
  ''' </summary>
  Public Sub ExecSelect(ByVal cr() As cCashRiyosya, ByRef sl() As Integer, Optional ByVal yomi As Integer = 1, Optional ByVal sortType As Integer = 0, Optional ByVal isIncludeMuko As Boolean = False)
    Dim index As Integer
    Dim sOK As Boolean
    Dim i As Integer
    ' Sized for the worst case in which every record matches. index counts the matches and fills
    ' sData from slot 1.
    Dim sData(UBound(cr)) As SORT_DATA
    Dim is利用者ID順 As Boolean

    ' Starts at 1, so cr(0) is ignored. Every later entry must be set, because the KanaSei read
    ' raises an exception on Nothing.
    For i = 1 To UBound(cr)
      sOK = False

      If isIncludeMuko Then
        sOK = True
      Else
        If cr(i).IsYuko Then
          sOK = True
        End If
      End If

      If sOK Then
        sOK = IsKanaYomi(yomi, cr(i).KanaSei)
        If sOK Then
          index = index + 1
          With sData(index)
            ' Each name part is padded with 10 spaces and cut to 10 characters, so KanaSei "ｱｲ"
            ' becomes "ｱｲ" plus 8 spaces. The two parts and PK_Key are joined with commas.
            .sortKey = Mid(cr(i).KanaSei & Space(10), 1, 10) & "," & Mid(cr(i).KanaMei & Space(10), 1, 10) & "," & cr(i).PK_Key
            .recNo = i
          End With

        End If
      End If
    Next i
    ' Shrinks sData to the number of matches. With none, only slot 0 remains and sl gets no
    ' entries.
    ReDim Preserve sData(index)

    If sortType = 0 Then
    ElseIf sortType = 2 Then
      is利用者ID順 = True
    End If

    ' sl is re-dimensioned on every call, so the caller's earlier array contents are discarded.
    ReDim sl(UBound(sData))
    For i = 1 To UBound(sData)
      sl(i) = sData(i).recNo
    Next i

  End Sub

  ''' <summary>
  ''' Builds the SELECT over M_利用者_個人 whose columns LoadData_Ado reads. It adds 特定入所者_開始日付/終了日付 from
  ''' 負担額 rows whose 制度 starts with '4', and 担当者名/担当者専門員番号_利用者 from the staff row matching
  ''' 担当者コード_利用者.
  ''' </summary>
  Public Function MakeSqlText(ByVal isAllData As Boolean, ByVal riyosyaKosinBi As Date) As String
    Dim my As New System.Text.StringBuilder

    '事業所コード
    Dim sCode_居宅, sCode_自社, sJigyosyoName_自社 As String
    Dim sJigyosyoNo_自社 As String = ""
    sCode_居宅 = ""
    sJigyosyoName_自社 = ""
    sCode_自社 = ""

    Dim 居宅JigyosyoNo As Integer = 43
    Dim is本体版ですか As Boolean = False
    Dim is自社情報以外も検索する As Boolean = False
    Dim sJigyosyoName_Out2 As String = ""
    Dim sJigyosyoNo_Out2 As String = ""
    ' Fills the 自社 code and name variables through Get自社情報_JigyosyoNo, first for 46 and then for
    ' 居宅JigyosyoNo. The flag and Out2 variables are reset before the second call.
    Get自社情報_JigyosyoNo(46, sJigyosyoNo_自社, sCode_自社, sJigyosyoName_自社, is本体版ですか, is自社情報以外も検索する, sJigyosyoName_Out2, sJigyosyoNo_Out2)

    is本体版ですか = False
    is自社情報以外も検索する = False
    sJigyosyoNo_Out2 = ""
    sJigyosyoName_Out2 = ""
    Get自社情報_JigyosyoNo(居宅JigyosyoNo, sJigyosyoNo_自社, sCode_居宅, sJigyosyoName_自社, is本体版ですか, is自社情報以外も検索する, sJigyosyoNo_Out2, sJigyosyoName_Out2)

    ' On cAdo.IsCe the extra columns come from LEFT OUTER JOINs to derived tables built further
    ' down, and only the base table's columns are selected with *.
    If cAdo.IsCe Then
      my.Append("Select [M_利用者_個人].*, ")
      my.Append(" [T_利用者情報_負担額].[特定入所者_開始日付], ")
      my.Append(" [T_利用者情報_負担額].[特定入所者_終了日付], ")
      my.Append(" [M_登録情報_職員].[担当者名], ")
      my.Append(" [M_登録情報_職員].[担当者専門員番号_利用者] ")
    Else
      my.Append("Select * ")
      ' The other branch uses correlated subqueries instead. Both dates come from the single
      ' latest-starting '4' row, while the IsCe join takes MAX of start and MAX of end separately.
      my.Append((String.Format(", (SELECT TOP 1 [有効期間_開始] From [{0}] {1} [PK_利用者] = [FK_利用者] And Substring([制度], 1, 1) = '4' Order by [有効期間_開始] Desc) AS [特定入所者_開始日付] ", "T_利用者情報_負担額", mAdo.AdoMakeSqlWhere("", False))))
      my.Append((String.Format(", (SELECT TOP 1 [有効期間_終了] From [{0}] {1} [PK_利用者] = [FK_利用者] And Substring([制度], 1, 1) = '4' Order by [有効期間_開始] Desc) AS [特定入所者_終了日付] ", "T_利用者情報_負担額", mAdo.AdoMakeSqlWhere("", False))))
      my.Append((String.Format(" ,(Select [職員名称_姓] + ' ' + COALESCE([職員名称_名], '') From [{0}] {1} [職員コード] = [担当者コード_利用者]) As [担当者名] ", "M_登録情報_職員", mAdo.AdoMakeSqlWhere("", False))))
      my.Append((String.Format(" ,(Select [介護支援専門員番号] From [{0}] {1} [職員コード] = [担当者コード_利用者]) As [担当者専門員番号_利用者] ", "M_登録情報_職員", mAdo.AdoMakeSqlWhere("", False))))
    End If
    ' isAllData uses a fixed early date; otherwise the caller's riyosyaKosinBi sets the lower
    ' bound for changed rows.
    Dim riyosyaKosinBi_With1899年12月30日 As Date

    If isAllData Then
      riyosyaKosinBi_With1899年12月30日 = DateJp.CDate("1901/1/1")
    Else
      riyosyaKosinBi_With1899年12月30日 = riyosyaKosinBi
    End If

    my.AppendFormat(" From [{0}] ", "M_利用者_個人")
    If cAdo.IsCe Then
      my.AppendFormat(" Left Outer Join ")
      my.AppendFormat(" ( ")
      my.AppendFormat("   Select ")
      my.AppendFormat("     [FK_利用者], ")
      ' The grouping yields at most one row per FK_利用者, so the join cannot multiply resident rows.
      ' Rows with a set レコード削除情報 are excluded first.
      my.AppendFormat("     MAX([有効期間_開始]) AS [特定入所者_開始日付], ")
      my.AppendFormat("     MAX([有効期間_終了]) AS [特定入所者_終了日付] ")
      my.AppendFormat("   From ")
      my.AppendFormat("     [T_利用者情報_負担額] ")
      my.AppendFormat("   Where ")
      my.AppendFormat("     [レコード削除情報] Is Null And ")
      my.AppendFormat("     Substring([制度], 1, 1) = '4' ")
      my.AppendFormat("   Group By ")
      my.AppendFormat("     [FK_利用者] ")
      my.AppendFormat(" ) [T_利用者情報_負担額] ")
      my.AppendFormat(" On ")
      my.AppendFormat("   [M_利用者_個人].[PK_利用者] = [T_利用者情報_負担額].[FK_利用者] ")
      my.AppendFormat(" Left Outer Join ")
      my.AppendFormat(" ( ")
      my.AppendFormat("   Select ")
      my.AppendFormat("     [職員コード], ")
      my.AppendFormat("     [職員名称_姓] + ' ' + COALESCE([職員名称_名], '') AS  [担当者名], ")
      my.AppendFormat("     [介護支援専門員番号] AS [担当者専門員番号_利用者] ")
      my.AppendFormat("   From ")
      my.AppendFormat("     [M_登録情報_職員] ")
      my.AppendFormat("   Where ")
      my.AppendFormat("     [レコード削除情報] Is Null ")
      my.AppendFormat(" ) [M_登録情報_職員] ")
      my.AppendFormat(" On ")
      my.AppendFormat("   [M_利用者_個人].[担当者コード_利用者] = [M_登録情報_職員].[職員コード] ")
    End If
    ' A full load takes every non-deleted row with a key, using the condition from
    ' mAdo.AdoMakeSqlWhere plus the not-null test.
    If isAllData Then
      my.Append((String.Format(" {0} {1}", mAdo.AdoMakeSqlWhere("", False), "[PK_利用者] Is Not Null")))
    Else
      ' A partial load takes rows updated on or after the bound, or deleted after it, so that
      ' deletions also reach the cache.
      my.Append((String.Format(" Where ([レコード更新情報] >= '{0}') Or ([レコード削除情報] > '{1}')", fc.d日付関係.西暦YMDHMS(riyosyaKosinBi_With1899年12月30日), fc.d日付関係.西暦YMDHMS(riyosyaKosinBi_With1899年12月30日))))
    End If
    ' Rows come oldest update first, so later updates of the same key are applied last.
    my.Append(" Order By [レコード更新情報]")

    Return my.ToString
  End Function

#End Region

#Region "保険証・保険者情報データ"

  ''' <summary>
  ''' 保険証情報読込み
  ''' </summary>
  Public Shared Function LoadData_Hiho(ByVal adoObj As cAdo, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya) As Integer
    ' Loads insurance cards for the target records into hokensyoData and sets this month's card
    ' fields and colors. LoadData_Ado must run first, since it resets hokensyoData and
    ' AddHokensyoInf needs the array to exist. The return value is the last error code set: 0, 1
    ' or 2.
    Dim rtn As Integer
    Dim my As New System.Text.StringBuilder
    Dim sq条件_利用者FK As New cSqlString
    Dim bNoRecf前レコード As Boolean
    Dim c当日Hokensyo As cCashHokensyo

    Dim i As Integer
    ' Collects the keys of the target records for the IN condition; entries that are Nothing are
    ' skipped.
    For i = 1 To UBound(updateRiyosyaIndexList)
      If Not riyosyaList(updateRiyosyaIndexList(i)) Is Nothing Then
        sq条件_利用者FK.Add(riyosyaList(updateRiyosyaIndexList(i)).PK_Key, "'", ",", "")
      End If
    Next i

    '表示可能な保険証情報の有効期間
    Dim toki As Date = fc.d日付関係.月末(fc.d日付関係.当日)
    ' Cards whose 認定 or display end is before this fixed date are not read.
    Dim sHokensyoKaisibi As Date = DateJp.CDate("平成18年4月1日")

    ' Rows come grouped by FK_利用者, newest 認定 start and end first, which gives each record's
    ' hokensyoData its newest-first order.
    my.Append(String.Format("Select * From [{0}] {1} (([認定の有効期間_終了] Is Not Null And [認定の有効期間_終了] >= '{2}') Or ([表示_有効期間_終了] Is Not Null And [表示_有効期間_終了] >= '{3}')) {4} Order By [FK_利用者], [認定の有効期間_開始] desc, [認定の有効期間_終了] desc", "M_利用者情報_被保険者証", mAdo.AdoMakeSqlWhere("", False), fc.d日付関係.西暦YMD(sHokensyoKaisibi), fc.d日付関係.西暦YMD(sHokensyoKaisibi), sq条件_利用者FK.Text("FK_利用者", True, False)))

    Dim sRiyosyaFK As String
    With adoObj
      .GetRs(my)
      Do Until .EOF
        sRiyosyaFK = .GetString("FK_利用者")
        If sRiyosyaFK = "" Then
          GoTo NEXT_REC
        End If

        Dim bNewRecord As Boolean = False
        ' i keeps the array index of the record that matched the previous row. After the
        ' key-building loop it is past that list, so the first row always falls through to the
        ' search below.
        If 0 < i And i <= UBound(riyosyaList) Then
          If Not riyosyaList(i) Is Nothing Then
            If sRiyosyaFK = riyosyaList(i).PK_Key Then
              bNewRecord = True
            End If
          End If
        End If

        ' A key change means the previous record's cards are complete. Its color is then set from
        ' the card GetHokensyoInf picks for the current day, before i moves on.
        If bNewRecord = False Then
          '前の利用者の保険証の読込みが終わったので、当日の保険証から色を決める
          If 0 < i And bNoRecf前レコード Then
            If Not riyosyaList(i) Is Nothing Then
              c当日Hokensyo = riyosyaList(i).GetHokensyoInf(DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日)), False, "")
              If Not c当日Hokensyo Is Nothing Then
                riyosyaList(i).TajigyosyoColor = c当日Hokensyo.TajigyosyoColor
              End If

              If riyosyaList(i).TajigyosyoColor = Color.White Then
                riyosyaList(i).GyoColor = Color.White
              End If

            End If
          End If

          ' Linear search over riyosyaList. When no record has this key, the row is skipped,
          ' bNoRecf前レコード stays False, and i ends past the array, so the next row searches again.
          bNoRecf前レコード = False
          For i = 1 To UBound(riyosyaList)
            If Not riyosyaList(i) Is Nothing Then
              If sRiyosyaFK = riyosyaList(i).PK_Key Then
                bNewRecord = True
                bNoRecf前レコード = True
                Exit For
              End If
            End If
          Next
        End If

        If bNewRecord Then
          Dim s更新キー, sSKekka As String
          Dim dKaisibi, dOwarabi, dﾋｮｳｼﾞ開始の認定有効期間_開始, dｵﾜﾘの認定有効期間_終了 As Date
          s更新キー = .GetString("更新キー")
          dﾋｮｳｼﾞ開始の認定有効期間_開始 = .GetDate("認定の有効期間_開始")
          dｵﾜﾘの認定有効期間_終了 = .GetDate("認定の有効期間_終了")

          ' Each display date falls back to its 認定 counterpart when empty, and the 認定 date is
          ' filled from the display date in the opposite case. A card missing either one thus
          ' still gets a usable period.
          dKaisibi = .GetDate("表示_有効期間_開始")
          If mAdo.isNullDate(dKaisibi) Then
            dKaisibi = dﾋｮｳｼﾞ開始の認定有効期間_開始
          ElseIf mAdo.isNullDate(dﾋｮｳｼﾞ開始の認定有効期間_開始) Then
            dﾋｮｳｼﾞ開始の認定有効期間_開始 = dKaisibi
          End If
          dOwarabi = .GetDate("表示_有効期間_終了")
          If mAdo.isNullDate(dOwarabi) Then
            dOwarabi = dｵﾜﾘの認定有効期間_終了
          ElseIf mAdo.isNullDate(dｵﾜﾘの認定有効期間_終了) Then
            dｵﾜﾘの認定有効期間_終了 = dOwarabi
          End If
          sSKekka = .GetString("要介護状態区分等")
          ' A card with the same display period and the same 要介護状態区分等 as one already loaded is not
          ' added. Instead, bit 1 and the message are set.
          If riyosyaList(i).Is同一期間の保険証有り(dKaisibi, dOwarabi, sSKekka) Then
            rtn = 1
            riyosyaList(i).errStatus = riyosyaList(i).errStatus Or rtn
            riyosyaList(i).errHokensyoKaisiBi = dKaisibi
            riyosyaList(i).errHokensyoSyuryoBi = dOwarabi
            riyosyaList(i).errMsg = "同一期間の保険証が存在しています"
          Else
            Dim cHokensyo As cCashHokensyo = riyosyaList(i).AddHokensyoInf
            cHokensyo.更新キー = s更新キー
            cHokensyo.HihoNo = .GetString("被保険者番号")
            ' StrConv Narrow turns full-width characters into half-width ones, and UCase then
            ' upper-cases them, so the same number typed either way compares equal.
            cHokensyo.HihoNo = UCase(StrConv(cHokensyo.HihoNo, VbStrConv.Narrow))
            ' The default indexed property of cCashHokensyo, called with False, receives the 認定
            ' start; syuryoBi(False) receives the 認定 end.
            cHokensyo(False) = dﾋｮｳｼﾞ開始の認定有効期間_開始
            cHokensyo.syuryoBi(False) = dｵﾜﾘの認定有効期間_終了
            cHokensyo.hyojiKaisiBi = dKaisibi
            cHokensyo.hyojiSyuryoBi = dOwarabi

            cHokensyo.保険者番号が異なるときの_認定の有効期間_開始日 = .GetDate("保険者番号が異なるときの_認定の有効期間_開始日")
            cHokensyo.保険者番号が異なるときの_認定の有効期間_終了日 = .GetDate("保険者番号が異なるときの_認定の有効期間_終了日")

            cHokensyo.HokensyaNo = .GetString("保険者番号")
            cHokensyo.Yokaigodo = sSKekka
            cHokensyo.SinseiKubun = .GetString("認定申請_状態")
            cHokensyo.NinteiBi = .GetDate("認定年月日")
            cHokensyo.JigyosyoNo43_Jno_1 = .GetString("支援事業者_番号1")
            cHokensyo.JigyosyoNo43_Tanto_1 = .GetString("支援事業者_担当者1")
            cHokensyo.JigyosyoNo43_KaisiBi_1 = .GetDate("支援事業者_名称1_届出年月日")
            cHokensyo.JigyosyoNo43_Jno_2 = .GetString("支援事業者_番号2")
            cHokensyo.JigyosyoNo43_Tanto_2 = .GetString("支援事業者_担当者2")
            cHokensyo.JigyosyoNo43_KaisiBi_2 = .GetDate("支援事業者_名称2_届出年月日")
            cHokensyo.JigyosyoNo43_Jno_3 = .GetString("支援事業者_番号3")
            cHokensyo.JigyosyoNo43_Tanto_3 = .GetString("支援事業者_担当者3")
            cHokensyo.JigyosyoNo43_KaisiBi_3 = .GetDate("支援事業者_名称3_届出年月日")

            cHokensyo.認知症 = .GetString("認知症")

            '居宅介護支援事業所の届出年月日の入力チェック
            Dim hokensyoJigyosyoKaisuu_Flag As Boolean = True
            ' When slot 3 has a date, slots 2 and 1 must have dates and the three must not
            ' decrease (3 ≥ 2 ≥ 1). When only slot 2 has one, slot 1 must have one that is not
            ' later. Only the first failing case in each chain sets the message.
            If Not mAdo.isNullDate(cHokensyo.JigyosyoNo43_KaisiBi_3) Then
              If mAdo.isNullDate(cHokensyo.JigyosyoNo43_KaisiBi_2) Then
                hokensyoJigyosyoKaisuu_Flag = False
                riyosyaList(i).errMsg = "居宅介護支援事業所の中段の届出年月日が未入力です"

              ElseIf mAdo.isNullDate(cHokensyo.JigyosyoNo43_KaisiBi_1) Then
                hokensyoJigyosyoKaisuu_Flag = False
                riyosyaList(i).errMsg = "居宅介護支援事業所の上段の届出年月日が未入力です"

              ElseIf cHokensyo.JigyosyoNo43_KaisiBi_3 < cHokensyo.JigyosyoNo43_KaisiBi_2 Then
                hokensyoJigyosyoKaisuu_Flag = False
                riyosyaList(i).errMsg = "居宅介護支援事業所の下段の届出年月日よりも中段の届出年月日が未来の日付です"

              ElseIf cHokensyo.JigyosyoNo43_KaisiBi_2 < cHokensyo.JigyosyoNo43_KaisiBi_1 Then
                hokensyoJigyosyoKaisuu_Flag = False
                riyosyaList(i).errMsg = "居宅介護支援事業所の中段の届出年月日よりも上段の届出年月日が未来の日付です"

              End If

            ElseIf Not mAdo.isNullDate(cHokensyo.JigyosyoNo43_KaisiBi_2) Then
              If mAdo.isNullDate(cHokensyo.JigyosyoNo43_KaisiBi_1) Then
                hokensyoJigyosyoKaisuu_Flag = False
                riyosyaList(i).errMsg = "上段の居宅介護支援事業所(" & cHokensyo.JigyosyoNo43_Jno_2 & ")の届出年月日が未入力です"

              ElseIf cHokensyo.JigyosyoNo43_KaisiBi_2 < cHokensyo.JigyosyoNo43_KaisiBi_1 Then
                hokensyoJigyosyoKaisuu_Flag = False
                riyosyaList(i).errMsg = "居宅介護支援事業所の中段の届出年月日よりも上段の届出年月日が未来の日付です"

              End If
            End If

            ' Separately, an office number without a notification date fails, slot 3 being checked
            ' before slot 2. This message overwrites any written by the checks above.
            If cHokensyo.JigyosyoNo43_Jno_3 <> "" And mAdo.isNullDate(cHokensyo.JigyosyoNo43_KaisiBi_3) Then
              hokensyoJigyosyoKaisuu_Flag = False
              riyosyaList(i).errMsg = "下段の居宅介護支援事業所(" & cHokensyo.JigyosyoNo43_Jno_3 & ")が設定済みですが、届出年月日が未設定です"

            ElseIf cHokensyo.JigyosyoNo43_Jno_2 <> "" And mAdo.isNullDate(cHokensyo.JigyosyoNo43_KaisiBi_2) Then
              hokensyoJigyosyoKaisuu_Flag = False
              riyosyaList(i).errMsg = "中段の居宅介護支援事業所(" & cHokensyo.JigyosyoNo43_Jno_2 & ")が設定済みですが、届出年月日が未設定です"

            End If


            ' Any failure sets bit 2 and records the card's display period. The card itself is
            ' still kept.
            If Not hokensyoJigyosyoKaisuu_Flag Then
              riyosyaList(i).errHokensyoKaisiBi = dKaisibi
              riyosyaList(i).errHokensyoSyuryoBi = dOwarabi
              rtn = 2
              riyosyaList(i).errStatus = riyosyaList(i).errStatus Or rtn
            End If

            cHokensyo.PK_Hokensyo = .GetString("PK_被保険者証")

            cHokensyo.HokatuJigyosyoNo = .GetString("地域包括支援センター事業者番号")
            cHokensyo.HokatuSemonninNo = .GetString("地域包括支援センター担当者専門員番号")

            cHokensyo.Syuruibetu_ServiceSyurui_1 = .GetString("区分_訪問通所_サービス種類1")
            cHokensyo.Syuruibetu_GendoGaku_1 = mAdo.Null2Int(.GetLong("区分_訪問通所_サービス種類1限度額"))

            cHokensyo.Syuruibetu_ServiceSyurui_2 = .GetString("区分_訪問通所_サービス種類2")
            cHokensyo.Syuruibetu_GendoGaku_2 = mAdo.Null2Int(.GetLong("区分_訪問通所_サービス種類2限度額"))

            cHokensyo.Syuruibetu_ServiceSyurui_3 = .GetString("区分_訪問通所_サービス種類3")
            cHokensyo.Syuruibetu_GendoGaku_3 = mAdo.Null2Int(.GetLong("区分_訪問通所_サービス種類3限度額"))

            cHokensyo.KyufuSeigen_Naiyo_1 = .GetString("給付制限_内容1")
            cHokensyo.KyufuSeigen_Kubun_1 = .GetString("給付制限_区分1")
            cHokensyo.KyufuSeigen_KaisiBi_1 = .GetDate("給付制限_内容1開始日付")
            cHokensyo.KyufuSeigen_SyuryoBi_1 = .GetDate("給付制限_内容1終了日付")
            cHokensyo.kyufuSeigen_KyufuRitu_1 = mAdo.Null2Int(.GetLong("給付制限_給付率1"))
            cHokensyo.KyufuSeigen_KyufuNaiyo_1 = .GetString("給付制限_給付内容1")

            cHokensyo.KyufuSeigen_Naiyo_2 = .GetString("給付制限_内容2")
            cHokensyo.KyufuSeigen_Kubun_2 = .GetString("給付制限_区分2")
            cHokensyo.KyufuSeigen_KaisiBi_2 = .GetDate("給付制限_内容2開始日付")
            cHokensyo.KyufuSeigen_SyuryoBi_2 = .GetDate("給付制限_内容2終了日付")
            cHokensyo.kyufuSeigen_KyufuRitu_2 = mAdo.Null2Int(.GetLong("給付制限_給付率2"))
            cHokensyo.KyufuSeigen_KyufuNaiyo_2 = .GetString("給付制限_給付内容2")

            cHokensyo.KyufuSeigen_Naiyo_3 = .GetString("給付制限_内容3")
            cHokensyo.KyufuSeigen_Kubun_3 = .GetString("給付制限_区分3")
            cHokensyo.KyufuSeigen_KaisiBi_3 = .GetDate("給付制限_内容3開始日付")
            cHokensyo.KyufuSeigen_SyuryoBi_3 = .GetDate("給付制限_内容3終了日付")
            cHokensyo.kyufuSeigen_KyufuRitu_3 = mAdo.Null2Int(.GetLong("給付制限_給付率3"))
            cHokensyo.KyufuSeigen_KyufuNaiyo_3 = .GetString("給付制限_給付内容3")

            ' toki is the month end of the current day. Because rows run newest first, the last
            ' covering card read, the one with the earliest start, leaves its values in the システム当月
            ' fields.
            If cHokensyo(False) <= toki AndAlso toki <= cHokensyo.syuryoBi(False) Then
              With cHokensyo
                If "" <> .更新キー Then
                  '利用者のシステム当月の保険証（保険者・被保険者番号・要介護度・有効期間）のセット
                  riyosyaList(i).システム当月_HihoHokensyaNo = .HokensyaNo
                  riyosyaList(i).システム当月_HihoHihoNo = .HihoNo
                  riyosyaList(i).システム当月_HihoYokaigodo = .Yokaigodo
                  riyosyaList(i).システム当月_HihoKaisiBi = cHokensyo(False)
                  riyosyaList(i).システム当月_HihoSyuryoBi = .syuryoBi(False)
                  ' Unlike GetHokensyoInf, slot 1 is taken here even when its number is empty or
                  ' its date is after toki.
                  If .JigyosyoNo43_Jno_3 <> "" AndAlso .JigyosyoNo43_KaisiBi_3 <= toki Then
                    '利用者のシステム当月の支援事業所（居宅介護支援事業所）番号
                    riyosyaList(i).システム当月_HihoJigyosyo43 = .JigyosyoNo43_Jno_3
                  ElseIf .JigyosyoNo43_Jno_2 <> "" AndAlso .JigyosyoNo43_KaisiBi_2 <= toki Then
                    '利用者のシステム当月の支援事業所（居宅介護支援事業所）番号
                    riyosyaList(i).システム当月_HihoJigyosyo43 = .JigyosyoNo43_Jno_2
                  Else
                    '利用者のシステム当月の支援事業所（居宅介護支援事業所）番号
                    riyosyaList(i).システム当月_HihoJigyosyo43 = .JigyosyoNo43_Jno_1
                  End If
                  riyosyaList(i).システム当月_HihoIsTajigyosyo = .IsTajigyosyo
                  riyosyaList(i).システム当月_HihoIsYobo = .IsYobo
                End If
              End With
            End If

          End If

        End If 'If bNewRecord Then

NEXT_REC:
        .MoveNext()
      Loop
    End With

    ' The loop ends without a key change for the last record, so its colors are set here in the
    ' same way.
    If 0 < i And bNoRecf前レコード Then
      '最後のレコード
      c当日Hokensyo = riyosyaList(i).GetHokensyoInf(DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日)), False, "")
      ' GetHokensyoInf returns an object on every path, so the 更新キー test alone tells whether a
      ' card was found.
      If "" <> c当日Hokensyo.更新キー Then
        riyosyaList(i).TajigyosyoColor = c当日Hokensyo.TajigyosyoColor
      End If

      If riyosyaList(i).TajigyosyoColor = Color.White Then
        riyosyaList(i).GyoColor = Color.White
      End If

    End If

    Return rtn
  End Function

  ''' <summary>
  ''' 公費軽減データの読込み
  ''' </summary>
  Public Shared Function LoadData_Kohi(ByVal adoObj As cAdo, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya) As Integer
    Dim rtn As Integer
    Dim my As New System.Text.StringBuilder
    Dim sq条件_利用者FK As New cSqlString

    Dim i As Integer
    ' Clears this month's 公費 fields for each target before the query. Records with no qualifying
    ' row therefore end up blank rather than stale.
    For i = 1 To UBound(updateRiyosyaIndexList)
      Dim cUpdate利用者 As cCashRiyosya = riyosyaList(updateRiyosyaIndexList(i))
      If Not cUpdate利用者 Is Nothing Then
        With cUpdate利用者
          .システム当月_KohiSeido = ""
          .システム当月_KohiFutansyaNo = ""
          .システム当月_KohiJukyusyaNo = ""
          .システム当月_KohiKaisiBi = Nothing
          .システム当月_KohiSyuryoBi = Nothing
          sq条件_利用者FK.Add(.PK_Key, "'", ",", "")
        End With
      End If
    Next i

    '当月有効な公費を取得
    Dim d開始月初, d終了月末 As Date
    d開始月初 = fc.d日付関係.月初(fc.d日付関係.当日)
    d終了月末 = DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.月末(fc.d日付関係.当日)))   '時間部分を除く

    ' Takes rows valid on the first or on the last day of the current month, newest start first,
    ' for the listed keys only.
    my.Append((String.Format("Select * From [{0}] {1} (('{2}' Between [有効期間_開始] And [有効期間_終了]) Or ('{3}' Between [有効期間_開始] And [有効期間_終了])) {4} Order By [FK_利用者], [有効期間_開始] desc, [有効期間_終了] desc", "M_利用者情報_公費", mAdo.AdoMakeSqlWhere("", False), d開始月初, d終了月末, sq条件_利用者FK.Text("FK_利用者", True, False))))

    Dim sRiyosyaFK As String
    With adoObj
      .GetRs(my)
      Do Until .EOF
        sRiyosyaFK = .GetString("FK_利用者")
        If sRiyosyaFK = "" Then
          GoTo NEXT_REC
        End If

        ' The record is found by key through Get利用者情報, not through riyosyaList. A result with an
        ' empty PK_Key is left blank.
        Dim cRiyosya As cCashRiyosya = Get利用者情報(sRiyosyaFK)
        With cRiyosya

          ' Cleared again for every row, so with several rows for one record the last row read
          ' wins, which is the one with the earliest start.
          .システム当月_KohiSeido = ""
          .システム当月_KohiFutansyaNo = ""
          .システム当月_KohiJukyusyaNo = ""
          .システム当月_KohiKaisiBi = Nothing
          .システム当月_KohiSyuryoBi = Nothing

          If "" <> .PK_Key Then
            .システム当月_KohiSeido = adoObj.GetString("制度")
            .システム当月_KohiFutansyaNo = adoObj.GetString("公費負担者番号")
            .システム当月_KohiJukyusyaNo = adoObj.GetString("公費受給者番号")
            .システム当月_KohiKaisiBi = adoObj.GetDate("有効期間_開始")
            .システム当月_KohiSyuryoBi = adoObj.GetDate("有効期間_終了")
          End If
        End With

NEXT_REC:
        .MoveNext()
      Loop
    End With

    Return rtn
  End Function

  ''' <summary>
  ''' 負担額データの読込み
  ''' </summary>
  Public Shared Function LoadData_Futan(ByVal adoObj As cAdo, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya) As Integer
    Dim rtn As Integer
    Dim my As New System.Text.StringBuilder
    Dim sq条件_利用者FK As New cSqlString

    Dim i As Integer
    ' Same clear-then-query pattern as LoadData_Kohi, applied to T_利用者情報_負担額.
    For i = 1 To UBound(updateRiyosyaIndexList)
      Dim cUpdate利用者 As cCashRiyosya = riyosyaList(updateRiyosyaIndexList(i))
      If Not cUpdate利用者 Is Nothing Then
        With cUpdate利用者
          .システム当月_FutanSeido = ""
          .システム当月_FutanKaisiBi = Nothing
          .システム当月_FutanSyuryoBi = Nothing
          sq条件_利用者FK.Add(.PK_Key, "'", ",", "")
        End With
      End If
    Next i


    '当月有効な負担額を取得
    Dim d開始月初, d終了月末 As Date
    d開始月初 = fc.d日付関係.月初(fc.d日付関係.当日)
    d終了月末 = DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.月末(fc.d日付関係.当日)))   '時間部分を除く

    ' Valid on the first or last day of the current month, newest start first per record.
    my.Append((String.Format("Select * From [{0}] {1} (('{2}' Between [有効期間_開始] And [有効期間_終了]) Or ('{3}' Between [有効期間_開始] And [有効期間_終了])) {4} Order By [FK_利用者], [有効期間_開始] desc, [有効期間_終了] desc", "T_利用者情報_負担額", mAdo.AdoMakeSqlWhere("", False), d開始月初, d終了月末, sq条件_利用者FK.Text("FK_利用者", True, False))))

    Dim sRiyosyaFK As String
    Dim su1Char_Seido As String
    With adoObj
      .GetRs(my)
      Do Until .EOF
        sRiyosyaFK = .GetString("FK_利用者")
        If sRiyosyaFK = "" Then
          GoTo NEXT_REC
        End If

        Dim cRiyosya As cCashRiyosya = Get利用者情報(sRiyosyaFK)
        With cRiyosya

          ' Because the fields are cleared per row, a later row whose 制度 is outside 1 to 4 leaves
          ' them blank even if an earlier row qualified.
          .システム当月_FutanSeido = ""
          .システム当月_FutanKaisiBi = Nothing
          .システム当月_FutanSyuryoBi = Nothing
          If "" <> .PK_Key Then
            '制度が1～4の負担額だけを採用する
            su1Char_Seido = adoObj.GetString("制度")
            ' fc.ToInt is applied to 制度 twice, and both bounds must hold; for example 制度 "3" is
            ' kept and "5" is not.
            If 1 <= fc.ToInt(su1Char_Seido) AndAlso fc.ToInt(su1Char_Seido) <= 4 Then
              .システム当月_FutanSeido = su1Char_Seido
              .システム当月_FutanKaisiBi = adoObj.GetDate("有効期間_開始")
              .システム当月_FutanSyuryoBi = adoObj.GetDate("有効期間_終了")
            End If
          End If
        End With

NEXT_REC:
        .MoveNext()
      Loop
    End With

    Return rtn
  End Function

  ''' <summary>
  ''' 月間予定管理情報テーブルと月間実績管理情報テーブルから情報を読み込む
  ''' </summary>
  Public Shared Function LoadData_プランと実績状態(ByVal adoObj As cAdo, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya) As Integer
    Dim rtn As Integer
    Dim sq条件_利用者FK As New cSqlString

    Dim i As Integer
    '対象利用者の状態を初期化し、検索条件に加える
    For i = 1 To UBound(updateRiyosyaIndexList)
      ' Clears the plan and actual state of each target and adds its key to the IN condition.
      Dim cUpdate利用者 As cCashRiyosya = riyosyaList(updateRiyosyaIndexList(i))
      If Not cUpdate利用者 Is Nothing Then
        With cUpdate利用者
          .planJotai = ""
          .JissekiJotai = ""
          sq条件_利用者FK.Add(.PK_Key, "'", ",", "")
        End With
      End If
    Next i

    'プラン状態と実績状態を取得する
    Dim PlanSQL_Text As String
    ' Starts from M_利用者_個人 and LEFT JOINs the plan and actual tables on the record key and the
    ' month in mFirstCare_共通情報.Selected基準年月. A record without plan or actual rows still yields one
    ' row with null state columns.
    PlanSQL_Text = String.Format _
      ("SELECT " &
          "R.PK_利用者, " &
          "P.[対象年月] As [ケアプラン_対象年月], " &
          "P.[状態] AS [プラン状態], " &
          "P.[担当者コード] As [プラン_担当者ID], " &
          "J.[担当者コード] As [実績_担当者ID], " &
          "J.対象年月, " &
          "J.状態 AS [実績状態], " &
          "J.[請求対象外フラグ] AS [請求対象外] " &
        "FROM " &
          "[{0}] AS R " &
        "LEFT OUTER JOIN " &
          "[{1}] AS P ON P.[レコード削除情報] IS NULL AND R.PK_利用者 = P.FK_利用者 And P.[対象年月] = '{3}' " &
        " LEFT OUTER JOIN " &
          "[{2}] AS J ON J.レコード削除情報 IS NULL AND R.PK_利用者 = J.FK_利用者 And J.[対象年月] = '{3}' {4} {5}", "M_利用者_個人", "T_予定管理_月間個人予定_月単位", "T_実績管理_月間個人実績_月単位", mFirstCare_共通情報.Selected基準年月, mAdo.AdoMakeSqlWhere("R", True), sq条件_利用者FK.Text("PK_利用者", True, False))

    Dim sRiyosyaFK As String

    With adoObj
      .GetRs(PlanSQL_Text)
      Do Until .EOF
        sRiyosyaFK = .GetString("PK_利用者")
        If sRiyosyaFK = "" Then
          GoTo NEXT_REC
        End If

        Dim cRiyosya As cCashRiyosya = Get利用者情報(sRiyosyaFK)
        With cRiyosya

          ' Cleared per row, so when the joins produce several rows for one record, the last one
          ' read wins.
          .planJotai = ""        'プランの状態
          .JissekiJotai = ""     '実績の状態
          .Is請求対象外 = False 'フラグ初期化

          .プランメインの担当者ID = ""
          .実績メインの担当者ID = ""

          If "" <> .PK_Key Then
            .planJotai = adoObj.GetString("プラン状態")          'プランの状態
            .JissekiJotai = adoObj.GetString("実績状態")         '実績の状態
            .Is請求対象外 = adoObj.GetBoolean("請求対象外")      '請求対象外
            .プランメインの担当者ID = adoObj.GetString("プラン_担当者ID")
            .実績メインの担当者ID = adoObj.GetString("実績_担当者ID")
          End If
        End With

NEXT_REC:
        .MoveNext()
      Loop
    End With

    Return rtn
  End Function

#End Region

#Region "付帯サービスと実施担当者データ読込み"

  Public Shared Sub LoadData_付帯サービスと担当者情報(ByVal adoObj As cAdo, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya)

  End Sub

#End Region

  ''' <summary>
  ''' Copies the current row of adoObj into this instance; the row must carry every column
  ''' MakeSqlText selects, including 担当者名 and 特定入所者_開始日付. It also resets hokensyoData, so cards must
  ''' be loaded afterwards.
  ''' </summary>
  Public Sub LoadData_Ado(ByVal adoObj As cAdo)
    With Me
      .更新キー = adoObj.GetString("更新キー")
      .PK_Key = adoObj.GetString("PK_利用者")
      .IsYuko = adoObj.GetBoolean("有効フラグ")
      .IsKeikakusyo = adoObj.GetBoolean("計画書作成フラグ")
      .Sei = adoObj.GetString("姓")
      ' When the 16進文字列 column is set, it replaces 姓. The text is passed through DecodeChar,
      ' turned into bytes by fc.ToByteArrayFrom16進数文字列, and read back as UTF-8. 名 is handled the
      ' same way.
      If "" <> adoObj.GetString("姓_16進文字列") Then
        Dim dec姓 As String
        dec姓 = fc.s文字関係.DecodeChar(adoObj.GetString("姓_16進文字列"), True)
        .Sei = System.Text.Encoding.UTF8.GetString(fc.ToByteArrayFrom16進数文字列(dec姓))
      End If

      .Mei = adoObj.GetString("名")
      If "" <> adoObj.GetString("名_16進文字列") Then
        Dim dec名 As String
        dec名 = fc.s文字関係.DecodeChar(adoObj.GetString("名_16進文字列"), True)
        .Mei = System.Text.Encoding.UTF8.GetString(fc.ToByteArrayFrom16進数文字列(dec名))
      End If

      .KanaSei = adoObj.GetString("姓_ﾌﾘｶﾞﾅ")
      .KanaMei = adoObj.GetString("名_ﾌﾘｶﾞﾅ")

      Dim 行() As String = {"", "あいうえお", "かきくけこがぎぐげご", _
                            "さしすせそざじずぜぞ", "たちつてとだぢづでど", _
                            "なにぬねの", "はひふへほばびぶべぼぱぴぷぺぽ", _
                            "まみむめも", "やゆよ", "らりるれろ", "わ"}
      ' Scans 行 from the last entry down to 1 and stops at the first entry whose text contains the
      ' first character of KanaSei after fc.s文字関係.To全角ひらがな. For example, a first character of "が"
      ' stops at 2. The empty entry 0 is never tested.
      .YomiIndex = UBound(行)
      Do
        If "" <> Mid(.KanaSei, 1, 1) AndAlso 0 < InStr(行(.YomiIndex), fc.s文字関係.To全角ひらがな(Mid(.KanaSei, 1, 1))) Then
          Exit Do
        End If
        .YomiIndex += -1
      Loop While 1 <= .YomiIndex
      ' The loop reaches 0 only when nothing matched or KanaSei is empty; such records are put in
      ' group 11.
      If .YomiIndex = 0 Then
        .YomiIndex = 11
      End If

      .Is自立 = adoObj.GetBoolean("自立")
      .seibetu = adoObj.GetString("性別")
      ' Only "男" and "女" get 性 appended; any other value is kept as read.
      If .seibetu = "男" OrElse .seibetu = "女" Then
        .seibetu &= "性"
      End If


      .birth = adoObj.GetDate("生年月日")
      .Is中山間地域に居住 = adoObj.GetBoolean("中山間地域に居住")
      .Is独居高齢者 = adoObj.GetBoolean("独居高齢者")
      .旧措置入所者 = adoObj.GetString("旧措置入所者")
      .Is高齢者住宅版_入居の利用者 = adoObj.GetBoolean("高齢者住宅版_入居の利用者")

      ' Each index matches the number in its column name; the order of the reads does not matter.
      .対象_サービス種類(0) = adoObj.GetBoolean("種類00_自社提供なし")

      .対象_サービス種類(15) = adoObj.GetBoolean("種類15_通所介護")
      .対象_サービス種類(16) = adoObj.GetBoolean("種類16_通所リハ")
      .対象_サービス種類(21) = adoObj.GetBoolean("種類21_短期生活")
      .対象_サービス種類(22) = adoObj.GetBoolean("種類22_短期老健")

      .対象_サービス種類(51) = adoObj.GetBoolean("種類51_老人福祉施設")
      .対象_サービス種類(54) = adoObj.GetBoolean("種類54_小規模特養")
      .対象_サービス種類(52) = adoObj.GetBoolean("種類52_老人保健施設")
      .対象_サービス種類(32) = adoObj.GetBoolean("種類32_痴呆共同")
      .対象_サービス種類(33) = adoObj.GetBoolean("種類33_特定施設")
      .対象_サービス種類(36) = adoObj.GetBoolean("種類36_地域密着型特定施設")
      .対象_サービス種類(38) = adoObj.GetBoolean("種類38_GH短期")
      .対象_サービス種類(27) = adoObj.GetBoolean("種類27_短期特定施設")
      .対象_サービス種類(28) = adoObj.GetBoolean("種類28_短期地域特定")
      .Setai = adoObj.GetString("世帯類型")

      .yubinNo = adoObj.GetString("住所_郵便番号")
      .JusyoKen = adoObj.GetString("住所_都道府県")
      .JusyoSiku = adoObj.GetString("住所_市区町村")
      .JusyoSonota1 = adoObj.GetString("住所_その他")
      .JusyoSonota2 = adoObj.GetString("住所_その他2")
      .TEL = adoObj.GetString("電話番号")
      .TEL_keitai = adoObj.GetString("携帯番号")
      .FAX = adoObj.GetString("FAX番号")
      .EMail = adoObj.GetString("EMail")

      .jusyo = .JusyoKen & .JusyoSiku & .JusyoSonota1 & .JusyoSonota2

      ' 備考 is passed through DecodeChar before it is stored; 家族図 is stored as read.
      .備考 = fc.s文字関係.DecodeChar(adoObj.GetString("備考"), True)
      .家族図 = adoObj.GetString("家族図")

      .Is対象サービス種類_老健 = adoObj.GetBoolean("種類52_老人保健施設")
      ' True when either 種類51_老人福祉施設 or 種類54_小規模特養 is set.
      .Is対象サービス種類_特養 = adoObj.GetBoolean("種類51_老人福祉施設") OrElse adoObj.GetBoolean("種類54_小規模特養")


      .Renraku1_Simei = adoObj.GetString("連絡先1_氏名")
      .Renraku1_Kankei = adoObj.GetString("連絡先1_関係")
      .Renraku1_YubinNo = adoObj.GetString("連絡先1_郵便番号")
      .Renraku1_JusyoKen = adoObj.GetString("連絡先1_都道府県")
      .Renraku1_JusyoSiku = adoObj.GetString("連絡先1_市区町村")
      .Renraku1_JusyoSonota1 = adoObj.GetString("連絡先1_住所")
      .Renraku1_JusyoSonota2 = adoObj.GetString("連絡先1_住所2")
      .Renraku1_Jusyo = .Renraku1_JusyoKen & .Renraku1_JusyoSiku & .Renraku1_JusyoSonota1 & .Renraku1_JusyoSonota2
      .Renraku1_TEL = adoObj.GetString("連絡先1_TEL")
      .Renraku1_TEL_Keitai = adoObj.GetString("連絡先1_携帯")
      .Renraku1_FAX = adoObj.GetString("連絡先1_FAX")
      .Renraku1_EMail = adoObj.GetString("連絡先1_EMail")

      .Renraku2_Simei = adoObj.GetString("連絡先2_氏名")
      .Renraku2_Kankei = adoObj.GetString("連絡先2_関係")
      .Renraku2_YubinNo = adoObj.GetString("連絡先2_郵便番号")
      .Renraku2_JusyoKen = adoObj.GetString("連絡先2_都道府県")
      .Renraku2_JusyoSiku = adoObj.GetString("連絡先2_市区町村")
      .Renraku2_JusyoSonota1 = adoObj.GetString("連絡先2_住所")
      .Renraku2_JusyoSonota2 = adoObj.GetString("連絡先2_住所2")
      .Renraku2_Jusyo = .Renraku2_JusyoKen & .Renraku2_JusyoSiku & .Renraku2_JusyoSonota1 & .Renraku2_JusyoSonota2
      .Renraku2_TEL = adoObj.GetString("連絡先2_TEL")
      .Renraku2_TEL_Keitai = adoObj.GetString("連絡先2_携帯")
      .Renraku2_FAX = adoObj.GetString("連絡先2_FAX")
      .Renraku2_EMail = adoObj.GetString("連絡先2_EMail")

      .Renraku3_Simei = adoObj.GetString("連絡先3_氏名")
      .Renraku3_Kankei = adoObj.GetString("連絡先3_関係")
      .Renraku3_YubinNo = adoObj.GetString("連絡先3_郵便番号")
      .Renraku3_JusyoKen = adoObj.GetString("連絡先3_都道府県")
      .Renraku3_JusyoSiku = adoObj.GetString("連絡先3_市区町村")
      .Renraku3_JusyoSonota1 = adoObj.GetString("連絡先3_住所")
      .Renraku3_JusyoSonota2 = adoObj.GetString("連絡先3_住所2")
      .Renraku3_Jusyo = .Renraku3_JusyoKen & .Renraku3_JusyoSiku & .Renraku3_JusyoSonota1 & .Renraku3_JusyoSonota2
      .Renraku3_TEL = adoObj.GetString("連絡先3_TEL")
      .Renraku3_TEL_Keitai = adoObj.GetString("連絡先3_携帯")
      .Renraku3_FAX = adoObj.GetString("連絡先3_FAX")
      .Renraku3_EMail = adoObj.GetString("連絡先3_EMail")

      .Syujii_Simei = adoObj.GetString("主治医_氏名")
      .Syujii_ByoinMei = adoObj.GetString("主治医_病院名")
      .Syujii_ByoinKaMei = adoObj.GetString("主治医_科名")
      .Syujii_YubinNo = adoObj.GetString("主治医_郵便番号")
      .Syujii_JusyoKen = adoObj.GetString("主治医_都道府県")
      .Syujii_JusyoSiku = adoObj.GetString("主治医_市区町村")
      .Syujii_JusyoSonota1 = adoObj.GetString("主治医_住所")
      .Syujii_JusyoSonota2 = adoObj.GetString("主治医_住所2")
      .Syujii_Jusyo = .Syujii_JusyoKen & .Syujii_JusyoSiku & .Syujii_JusyoSonota1 & .Syujii_JusyoSonota2
      .Syujii_TEL = adoObj.GetString("主治医_TEL")
      .Syujii_FAX = adoObj.GetString("主治医_FAX")

      .歯科医_氏名 = adoObj.GetString("歯科医_氏名")
      .歯科医_病院名 = adoObj.GetString("歯科医_病院名")
      .歯科医_病院科名 = adoObj.GetString("歯科医_科名")
      .歯科医_郵便番号 = adoObj.GetString("歯科医_郵便番号")
      .歯科医_住所_都道府県 = adoObj.GetString("歯科医_都道府県")
      .歯科医_住所_市区町村 = adoObj.GetString("歯科医_市区町村")
      .歯科医_住所_その他1 = adoObj.GetString("歯科医_住所")
      .歯科医_住所 = .歯科医_住所_都道府県 & .歯科医_住所_市区町村 & .歯科医_住所_その他1
      .歯科医_TEL = adoObj.GetString("歯科医_TEL")
      .歯科医_FAX = adoObj.GetString("歯科医_FAX")

      .薬局_担当者名 = adoObj.GetString("薬局_担当者名")
      .薬局_薬局名 = adoObj.GetString("薬局_薬局名")
      .薬局_郵便番号 = adoObj.GetString("薬局_郵便番号")
      .薬局_住所_都道府県 = adoObj.GetString("薬局_都道府県")
      .薬局_住所_市区町村 = adoObj.GetString("薬局_市区町村")
      .薬局_住所_その他1 = adoObj.GetString("薬局_住所")
      .薬局_住所 = .薬局_住所_都道府県 & .薬局_住所_市区町村 & .薬局_住所_その他1
      .薬局_TEL = adoObj.GetString("薬局_TEL")
      .薬局_FAX = adoObj.GetString("薬局_FAX")

      .医療情報3_氏名 = adoObj.GetString("医療情報3_氏名")
      .医療情報3_病院名 = adoObj.GetString("医療情報3_病院名")
      .医療情報3_病院科名 = adoObj.GetString("医療情報3_科名")
      .医療情報3_郵便番号 = adoObj.GetString("医療情報3_郵便番号")
      .医療情報3_住所_都道府県 = adoObj.GetString("医療情報3_都道府県")
      .医療情報3_住所_市区町村 = adoObj.GetString("医療情報3_市区町村")
      .医療情報3_住所_その他1 = adoObj.GetString("医療情報3_住所")
      .医療情報3_住所_その他2 = adoObj.GetString("医療情報3_住所2")
      .医療情報3_住所 = .医療情報3_住所_都道府県 & .医療情報3_住所_市区町村 & .医療情報3_住所_その他1 & .医療情報3_住所_その他2
      .医療情報3_TEL = adoObj.GetString("医療情報3_TEL")
      .医療情報3_FAX = adoObj.GetString("医療情報3_FAX")

      .請求書_送付先 = adoObj.GetString("請求書住所区分")
      .支払方法 = adoObj.GetString("支払方法")
      .支払方法_その他 = adoObj.GetString("支払方法_その他")
      .引落とし銀行番号 = adoObj.GetString("引落とし銀行番号")
      .引落とし銀行名 = adoObj.GetString("引落とし銀行名")
      .引落とし銀行支店番号 = adoObj.GetString("引落とし銀行支店番号")
      .引落とし銀行支店名 = adoObj.GetString("引落とし銀行支店名")
      .預金科目 = adoObj.GetString("預金科目")
      .口座番号 = adoObj.GetString("口座番号")
      .預金者名 = adoObj.GetString("預金者名")
      .顧客番号 = adoObj.GetString("顧客番号")
      .新規コード = adoObj.GetString("新規コード")
      .口座振替_開始日 = adoObj.GetDate("口座振替_開始日")
      .口座振替_終了日 = adoObj.GetDate("口座振替_終了日")
      .引落し必須項目チェックなし = adoObj.GetBoolean("引落し必須項目チェックなし")
      .引落とし銀行名_カナ = adoObj.GetString("引落とし銀行名_カナ")
      .引落とし銀行支店名_カナ = adoObj.GetString("引落とし銀行支店名_カナ")
      .預金者名_カナ = adoObj.GetString("預金者名_カナ")

      .写真データKey = adoObj.GetString("写真データKey")

      .TantosyaId = adoObj.GetString("担当者コード_利用者")
      .TantosyaSimei = adoObj.GetString("担当者名")
      ' The text before the first space becomes TantosyaMei: "AB CD" gives "AB". A string with no
      ' space, or one that starts with a space, is kept whole.
      If 1 < InStr(.TantosyaSimei, " ") Then
        .TantosyaMei = Mid(.TantosyaSimei, 1, InStr(.TantosyaSimei, " ") - 1)
      Else
        .TantosyaMei = .TantosyaSimei
      End If
      .TantosyaSenmoninNo = adoObj.GetString("担当者専門員番号_利用者")

      .serviceKaisiBi = adoObj.GetDate("サービス開始日")
      .ServiceSyuryoBi = adoObj.GetDate("サービス終了日")
      .serviceSyuryoRiyu = adoObj.GetString("サービス終了理由")

      .S14_TaiinBi = adoObj.GetDate("実績14_退院日")
      .S16_TaiinBi = adoObj.GetDate("実績16_退院日")
      .SisetuNyusyoBi = adoObj.GetDate("施設入所_年月日")
      .入所前の状況 = adoObj.GetString("入所前の状況")         '入所前の状況

      .SisetuTaisyoBi = adoObj.GetDate("施設退所_年月日")
      .TokuyoKyojuSyurui = adoObj.GetString("詳細_老人福祉施設_居住の種類")
      .TokuyoKyusoti = adoObj.GetString("旧措置入所者")
      .TaisyoGoJokyo = adoObj.GetString("退所後の状況")         '退所後の状況

      .A_認定調査_最新作成番号 = mAdo.Null2Int(adoObj.GetInt("認定調査_最新作成番号"))
      .A_認定調査_最新作成日 = adoObj.GetDate("認定調査_最新作成日")
      .N_ケア情報_最新作成番号 = mAdo.Null2Int(adoObj.GetInt("ケア情報_最新作成番号"))
      .N_ケア情報_最新作成日 = adoObj.GetDate("ケア情報_最新作成日")
      .A_簡易アセスメント_最新作成番号 = mAdo.Null2Int(adoObj.GetInt("簡易アセスメント_最新作成番号"))
      .A_簡易アセスメント_最新作成日 = adoObj.GetDate("簡易アセスメント_最新作成日")
      .A_ガイドライン_最新作成番号 = mAdo.Null2Int(adoObj.GetInt("ガイドライン_最新作成番号"))
      .A_ガイドライン_最新作成日 = adoObj.GetDate("ガイドライン_最新作成日")

      .A_ガイドライン_認定調査作成番号 = mAdo.Null2Int(adoObj.GetInt("ガイドライン_認定調査作成番号"))
      .A_ガイドライン_認定調査実施日 = adoObj.GetDate("ガイドライン_認定調査実施日")

      .K_基本調査票_最新作成日 = adoObj.GetDate("基本調査票_最終更新日")
      .K_基本調査票_最新作成番号 = mAdo.Null2Int(adoObj.GetInt("基本調査票_最新作成番号"))

      'DB共有ありの場合は施設用のフィールドを見る
      Dim pre As String = ""
      ' With PropIni.IsDebug_DB共有あり, the plan, meeting, inquiry and 支援経過 fields are read from the
      ' columns prefixed with 施設. The モニタリング and later reads always use the unprefixed columns.
      If PropIni.IsDebug_DB共有あり Then
        pre = "施設"
      End If
      .K_サービス計画書_最新作成日 = adoObj.GetDate(pre & "サービス計画書_最新作成日")
      .K_サービス計画書_最新作成番号 = mAdo.Null2Int(adoObj.GetInt(pre & "サービス計画書_最新作成番号"))
      .K_会議要点_最新作成日 = adoObj.GetDate(pre & "会議要点_最新作成日")
      .K_会議要点_回数 = mAdo.Null2Int(adoObj.GetInt(pre & "会議要点_回数"))
      .K_照会内容_最新作成日 = adoObj.GetDate(pre & "照会内容_最新作成日")
      .K_照会内容_回数 = mAdo.Null2Int(adoObj.GetInt(pre & "照会内容_回数"))
      .K_経過記録_最新作成日 = adoObj.GetDate(pre & "サービス計画書_支援経過_最終更新日")
      .K_経過記録_回数 = mAdo.Null2Int(adoObj.GetInt(pre & "サービス計画書_支援経過_回数"))

      .K_モニタリング_最新作成日 = adoObj.GetDate("サービス計画書_モニタリング_最終更新日")
      .K_モニタリング_回数 = mAdo.Null2Int(adoObj.GetInt("サービス計画書_モニタリング_回数"))

      .K_予防S計画書_最新作成日 = adoObj.GetDate("サービス計画書_予防_作成日")
      .K_予防S計画書_最新作成番号 = mAdo.Null2Int(adoObj.GetInt("サービス計画書_予防_作成番号"))
      .K_予防評価表_最新作成日 = adoObj.GetDate("サービス計画書_予防_7_最終更新日")

      .K_利用申し込み_最新作成日 = adoObj.GetDate("利用申し込み_最新作成日")
      .K_利用申し込み_回数 = mAdo.Null2Int(adoObj.GetInt("利用申し込み_回数"))
      .K_注意事項_最新作成日 = adoObj.GetDate("注意事項_最新作成日")
      .K_注意事項_回数 = mAdo.Null2Int(adoObj.GetInt("注意事項_回数"))
      .K_報告連絡_最新作成日 = adoObj.GetDate("報告連絡_最新作成日")
      .K_報告連絡_回数 = mAdo.Null2Int(adoObj.GetInt("報告連絡_回数"))

      .K_訪問介護計画書_最新作成日 = adoObj.GetDate("訪問介護計画書_最終更新日")
      .K_訪問介護計画書_最新作成番号 = mAdo.Null2Int(adoObj.GetInt("訪問介護計画書_最新作成番号"))
      .K_訪問看護計画書_最新作成日 = adoObj.GetDate("訪問看護計画書_最終更新日")
      .K_訪問看護計画書_最新作成番号 = mAdo.Null2Int(adoObj.GetInt("訪問看護計画書_最新作成番号"))
      .K_訪問看護報告書_最新作成日 = adoObj.GetDate("訪問看護報告書_最終更新日")
      .K_通所介護計画書_最新作成日 = adoObj.GetDate("通所介護計画書_最終更新日")
      .K_通所介護計画書_最新作成番号 = mAdo.Null2Int(adoObj.GetInt("通所介護計画書_最新作成番号"))

      .K_提供_経過記録_最新作成日 = adoObj.GetDate("提供_支援経過_最終更新日")
      .K_提供_経過記録_回数 = mAdo.Null2Int(adoObj.GetInt("提供_支援経過_回数"))

      .K_モニタリング_総括_最新作成日 = adoObj.GetDate("サービス計画書_モニタリング_総括_最新作成日")
      .K_モニタリング_総括_回数 = mAdo.Null2Int(adoObj.GetInt("サービス計画書_モニタリング_総括_回数"))

      .A_包括的自立支援プログラム_最新作成日 = adoObj.GetDate("包括的自立支援プログラム_最終更新日")
      .A_包括的自立支援プログラム_最新作成番号 = mAdo.Null2Int(adoObj.GetInt("包括的自立支援プログラム_最新作成番号"))

      .SK_リハビリ計画_最新作成日 = adoObj.GetDate("リハビリ計画_最終更新日")
      .SK_リハビリ計画_最新作成番号 = mAdo.Null2Int(adoObj.GetInt("リハビリ計画_最新作成番号"))

      .SK_栄養ケア計画_最新作成日 = adoObj.GetDate("栄養ケア計画_最終更新日")
      .SK_栄養ケア計画_最新作成番号 = mAdo.Null2Int(adoObj.GetInt("栄養ケア計画_最新作成番号"))
      .SK_栄養スクリーニング_アセスメント_モニタリング_最新実施日 = adoObj.GetDate("栄養スクリーニング_アセスメント_モニタリング_最新実施日")
      .SK_栄養スクリーニング_アセスメント_モニタリング_回数 = adoObj.GetInt("栄養スクリーニング_アセスメント_モニタリング_回数")
      .SK_栄養ケア計画_最新計画書番号 = mAdo.Null2Int(adoObj.GetInt("栄養ケア計画_最新計画書番号"))
      .SK_栄養ケア計画_最新作成変更日 = adoObj.GetDate("栄養ケア計画_最新作成変更日")
      .SK_栄養ケアモニタリング_最新作成日 = adoObj.GetDate("栄養ケアモニタリング_最終更新日")
      .SK_栄養ケアモニタリング_最新作成番号 = mAdo.Null2Int(adoObj.GetInt("栄養ケアモニタリング_最新作成番号"))

      .主治医意見書_最新作成番号 = mAdo.Null2Int(adoObj.GetInt("主治医意見書_最新作成番号"))
      .主治医意見書_最新作成日 = adoObj.GetDate("主治医意見書_最新作成日")


      .R4_入所前_作成番号 = mAdo.Null2Int(adoObj.GetInt("R4_入所前_作成番号"))
      .R4_入所後_作成番号 = mAdo.Null2Int(adoObj.GetInt("R4_入所後_作成番号"))
      .R4_01_インテーク_登録日 = adoObj.GetDate("R4_01_インテーク_登録日")
      .R4_02_適性アセスメント_開始日 = adoObj.GetDate("R4_02_適性アセスメント_開始日")
      .R4_03_専門職コメント_見直し日 = adoObj.GetDate("R4_03_専門職コメント_見直し日")
      .R4_04_判定会議_開催日 = adoObj.GetDate("R4_04_判定会議_開催日")
      .R4_06_ICFアセスメント_入所月数 = adoObj.GetString("R4_06_ICFアセスメント_入所月数")
      .R4_08_総合計画書2_作成日 = adoObj.GetDate("R4_08_総合計画書2_作成日")
      .R4_10_モニタリング_評価日 = adoObj.GetDate("R4_10_モニタリング_評価日")
      .R4_11_評価_評価日 = adoObj.GetDate("R4_11_評価_評価日")
      .R4_12_見直し判定_判定日 = adoObj.GetDate("R4_12_見直し判定_判定日")

      ' Drops all cached cards and leaves only the unused slot 0. LoadData_Hiho refills the array
      ' and duplicate checks start fresh.
      ReDim .hokensyoData(0)

      .SaisinFutan4_Tokutei_KaisiBi = adoObj.GetDate("特定入所者_開始日付")
      .SaisinFutan4_Tokutei_SyuryoBi = adoObj.GetDate("特定入所者_終了日付")

      .KozaFurikaeKubun = adoObj.GetString("口座振替区分")
      .KozaFurikaeKaisiBi = adoObj.GetDate("口座振替_開始日")
      .KozaFurikaeSyuryoBi = adoObj.GetDate("口座振替_終了日")
      .BankNo = adoObj.GetString("引落とし銀行番号")
      .BankMei = adoObj.GetString("引落とし銀行名")
      .BankSitenNo = adoObj.GetString("引落とし銀行支店番号")
      .BankSitenMei = adoObj.GetString("引落とし銀行支店名")
      .Kamoku = adoObj.GetString("預金科目")
      .KozaNo = adoObj.GetString("口座番号")
      .YokinsyaMei = adoObj.GetString("預金者名")
      .BankSinkiCode = adoObj.GetString("新規コード")
      .KokyakuNo = adoObj.GetString("顧客番号")
      .預り金台帳_最新年月日 = adoObj.GetDate("預り金台帳_最新年月日")


    End With

  End Sub

#Region "保険証ＭＥＴＨＯＤ"

  ''' <summary>
  ''' Returns the first card, in array order, whose display period, falling back to the 認定 period,
  ''' lies inside kaisiBi to syuryoBi, both ends inclusive. When none does, an empty new
  ''' cCashHokensyo is returned.
  ''' </summary>
  Public Function Get指定期間内のHokensyoInf(ByVal kaisiBi As Date, ByVal syuryoBi As Date) As cCashHokensyo
    Dim sKaisibi, sSyuryobi As Date
    Dim i As Integer
    For i = 1 To UBound(hokensyoData)
      sKaisibi = hokensyoData(i).hyojiKaisiBi
      ' An empty display date is replaced by the 認定 date of the same card, as in LoadData_Hiho.
      If mAdo.isNullDate(sKaisibi.ToString) Then
        sKaisibi = hokensyoData(i)(False)
      End If
      sSyuryobi = hokensyoData(i).hyojiSyuryoBi
      If mAdo.isNullDate(sSyuryobi.ToString) Then
        sSyuryobi = hokensyoData(i).syuryoBi(False)
      End If

      ' Cards whose start and end both equal this literal date are skipped by this method, by
      ' Is同一期間の保険証有り and by GetHokensyoInf.
      If DateJp.CDate(#12/31/2099#) = sKaisibi AndAlso DateJp.CDate(#12/31/2099#) = sSyuryobi Then
      Else
        If sKaisibi <= kaisiBi AndAlso kaisiBi <= sSyuryobi AndAlso sSyuryobi <= syuryoBi AndAlso syuryoBi <= sKaisibi Then
          Return hokensyoData(i)
        ElseIf kaisiBi <= sKaisibi AndAlso sKaisibi <= syuryoBi AndAlso kaisiBi <= sSyuryobi AndAlso sSyuryobi <= syuryoBi Then
          Return hokensyoData(i)
        End If
      End If
    Next i

    Return New cCashHokensyo
  End Function

  ''' <summary>
  ''' True only when a loaded card has exactly these display dates, each falling back to 認定 dates,
  ''' and the same Yokaigodo. With no cards loaded the result is False.
  ''' </summary>
  Public Function Is同一期間の保険証有り(ByVal kaisiBi As Date, ByVal syuryoBi As Date, ByVal Yokaigodo As String) As Boolean
    Dim i As Integer
    Dim sKaisibi, sSyuryobi As Date

    '日付と要介護度が同一の保険証を探す
    For i = 1 To UBound(hokensyoData)
      sKaisibi = hokensyoData(i).hyojiKaisiBi
      If mAdo.isNullDate(sKaisibi.ToString) Then
        sKaisibi = hokensyoData(i)(False)
      End If
      sSyuryobi = hokensyoData(i).hyojiSyuryoBi
      If mAdo.isNullDate(sSyuryobi.ToString) Then
        sSyuryobi = hokensyoData(i).syuryoBi(False)
      End If

      If DateJp.CDate(#12/31/2099#) = sKaisibi And DateJp.CDate(#12/31/2099#) = sSyuryobi Then
      Else
        If sKaisibi = kaisiBi And sSyuryobi = syuryoBi And hokensyoData(i).Yokaigodo = Yokaigodo Then
          Is同一期間の保険証有り = True
          Exit For
        End If
      End If
    Next i

  End Function

  ''' <summary>
  ''' Grows hokensyoData by one slot and returns the new card for the caller to fill. The array must
  ''' already exist, which LoadData_Ado ensures, because UBound raises an exception on Nothing.
  ''' </summary>
  Public Function AddHokensyoInf() As cCashHokensyo
    Dim cnt As Integer = UBound(hokensyoData) + 1
    ReDim Preserve hokensyoData(cnt)
    hokensyoData(cnt) = New cCashHokensyo
    Return hokensyoData(cnt)
  End Function

  ''' <summary>
  ''' Copies the card in force on siteiBi into a new cCashHokensyo and adds the selected support
  ''' office, the current 給付制限, IsYobo and the 他事業所 color. The cards are expected newest first, and
  ''' the first match is returned. With no match, an empty new card is returned.
  ''' </summary>
  Public Function GetHokensyoInf(Optional ByVal siteiBi As Date = #12:00:00 AM#, Optional ByVal isDay As Boolean = False, Optional ByVal 対象外_データ_更新キー As String = "") As cCashHokensyo
    '----------------------------------------------------
    '     指定日(既定は当月末)の保険証・保険者情報を返す
    '----------------------------------------------------

    If mAdo.isNullDate(siteiBi) Then
      ' An empty siteiBi means the current day; without isDay the test date hifuYmd becomes the
      ' month end of siteiBi.
      siteiBi = DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日))
    End If
    Dim hifuYmd As Date
    If Not isDay Then
      hifuYmd = fc.d日付関係.月末(siteiBi)
    Else
      hifuYmd = siteiBi
    End If
    Dim cHokensyo As cCashHokensyo

    Dim isTyouryou指定 As Boolean = False
    ' When siteiBi is this literal date, the period test is bypassed and the first card not
    ' skipped is returned.
    If fc.d日付関係.西暦YMD(siteiBi) = fc.d日付関係.西暦YMD(#12/31/2099#) Then
      isTyouryou指定 = True
    End If

    ' Before any load, hokensyoData is Nothing, and an empty card is returned.
    If hokensyoData Is Nothing Then
      Return New cCashHokensyo
    End If

    Dim i As Integer
    Dim FirstStart_Dateには使わない_直近有効期間開始年月日 As Date
    ' The cut-off starts at the literal date, so the newest card normally keeps its own end.
    If 0 < UBound(hokensyoData) Then
      FirstStart_Dateには使わない_直近有効期間開始年月日 = DateJp.CDate(#12/31/2099#)
    End If
    For i = 1 To UBound(hokensyoData)
      Dim sKaisibi, sSyuryobi As Date
      sKaisibi = hokensyoData(i)(True)
      sSyuryobi = hokensyoData(i).syuryoBi(True)
      ' The card whose 更新キー equals 対象外_データ_更新キー is ignored, so a card being edited can be checked
      ' against the others. Skipped cards do not move the cut-off, because Continue For bypasses
      ' its update at the end of the loop.
      If "" <> 対象外_データ_更新キー AndAlso hokensyoData(i).更新キー = 対象外_データ_更新キー Then
        Continue For
      ElseIf DateJp.CDate(#12/31/2099#) = sKaisibi AndAlso DateJp.CDate(#12/31/2099#) = sSyuryobi Then
        Continue For
      Else

        '次の保険証の開始日の前日までを有効期間とする
        If FirstStart_Dateには使わない_直近有効期間開始年月日 < sSyuryobi Then
          ' The effective end is the earlier of the card's own end and the day before the
          ' previous, newer card's start. With a newer card starting on day 10, an older card
          ' ending on day 20 is treated as ending on day 9. DateSerial rolls day 0 back to the
          ' last day of the previous month.
          FirstStart_Dateには使わない_直近有効期間開始年月日 = DateSerial(fc.d日付関係.西暦Y_Int(FirstStart_Dateには使わない_直近有効期間開始年月日), fc.d日付関係.西暦M_Int(FirstStart_Dateには使わない_直近有効期間開始年月日), fc.d日付関係.日付D_Int(FirstStart_Dateには使わない_直近有効期間開始年月日) - 1)
        Else
          FirstStart_Dateには使わない_直近有効期間開始年月日 = sSyuryobi
        End If

        '指定
        If isTyouryou指定 Or Not (sKaisibi > hifuYmd OrElse hifuYmd > DateJp.CDate(Format(fc.d日付関係.西暦YMD(FirstStart_Dateには使わない_直近有効期間開始年月日) & " 23:59:59"))) Then
          ' The card matches when its start is not after hifuYmd and hifuYmd is not after 23:59:59
          ' on the effective end.
          cHokensyo = New cCashHokensyo
          cHokensyo.更新キー = hokensyoData(i).更新キー
          cHokensyo.PK_Hokensyo = hokensyoData(i).PK_Hokensyo
          cHokensyo(False) = sKaisibi
          cHokensyo.syuryoBi(False) = sSyuryobi

          cHokensyo.hyojiKaisiBi = hokensyoData(i).hyojiKaisiBi
          cHokensyo.hyojiSyuryoBi = hokensyoData(i).hyojiSyuryoBi

          cHokensyo.保険者番号が異なるときの_認定の有効期間_開始日 = hokensyoData(i).保険者番号が異なるときの_認定の有効期間_開始日
          cHokensyo.保険者番号が異なるときの_認定の有効期間_終了日 = hokensyoData(i).保険者番号が異なるときの_認定の有効期間_終了日

          cHokensyo.HokatuJigyosyoNo = hokensyoData(i).HokatuJigyosyoNo
          cHokensyo.HokatuSemonninNo = hokensyoData(i).HokatuSemonninNo

          cHokensyo.HokensyaNo = hokensyoData(i).HokensyaNo
          cHokensyo.HihoNo = hokensyoData(i).HihoNo
          cHokensyo.Yokaigodo = hokensyoData(i).Yokaigodo
          cHokensyo.SinseiKubun = hokensyoData(i).SinseiKubun
          cHokensyo.NinteiBi = hokensyoData(i).NinteiBi
          cHokensyo.Sinsakai = hokensyoData(i).Sinsakai
          cHokensyo.認知症 = hokensyoData(i).認知症


          cHokensyo.Syuruibetu_ServiceSyurui_1 = hokensyoData(i).Syuruibetu_ServiceSyurui_1
          cHokensyo.Syuruibetu_GendoGaku_1 = hokensyoData(i).Syuruibetu_GendoGaku_1

          cHokensyo.Syuruibetu_ServiceSyurui_2 = hokensyoData(i).Syuruibetu_ServiceSyurui_2
          cHokensyo.Syuruibetu_GendoGaku_2 = hokensyoData(i).Syuruibetu_GendoGaku_2

          cHokensyo.Syuruibetu_ServiceSyurui_3 = hokensyoData(i).Syuruibetu_ServiceSyurui_3
          cHokensyo.Syuruibetu_GendoGaku_3 = hokensyoData(i).Syuruibetu_GendoGaku_3

          cHokensyo.KyufuSeigen_Naiyo_1 = hokensyoData(i).KyufuSeigen_Naiyo_1
          cHokensyo.KyufuSeigen_Kubun_1 = hokensyoData(i).KyufuSeigen_Kubun_1
          cHokensyo.KyufuSeigen_KaisiBi_1 = hokensyoData(i).KyufuSeigen_KaisiBi_1
          cHokensyo.KyufuSeigen_SyuryoBi_1 = hokensyoData(i).KyufuSeigen_SyuryoBi_1
          cHokensyo.kyufuSeigen_KyufuRitu_1 = hokensyoData(i).kyufuSeigen_KyufuRitu_1
          cHokensyo.KyufuSeigen_KyufuNaiyo_1 = hokensyoData(i).KyufuSeigen_KyufuNaiyo_1

          cHokensyo.KyufuSeigen_Naiyo_2 = hokensyoData(i).KyufuSeigen_Naiyo_2
          cHokensyo.KyufuSeigen_Kubun_2 = hokensyoData(i).KyufuSeigen_Kubun_2
          cHokensyo.KyufuSeigen_KaisiBi_2 = hokensyoData(i).KyufuSeigen_KaisiBi_2
          cHokensyo.KyufuSeigen_SyuryoBi_2 = hokensyoData(i).KyufuSeigen_SyuryoBi_2
          cHokensyo.kyufuSeigen_KyufuRitu_2 = hokensyoData(i).kyufuSeigen_KyufuRitu_2
          cHokensyo.KyufuSeigen_KyufuNaiyo_2 = hokensyoData(i).KyufuSeigen_KyufuNaiyo_2

          cHokensyo.KyufuSeigen_Naiyo_3 = hokensyoData(i).KyufuSeigen_Naiyo_3
          cHokensyo.KyufuSeigen_Kubun_3 = hokensyoData(i).KyufuSeigen_Kubun_3
          cHokensyo.KyufuSeigen_KaisiBi_3 = hokensyoData(i).KyufuSeigen_KaisiBi_3
          cHokensyo.KyufuSeigen_SyuryoBi_3 = hokensyoData(i).KyufuSeigen_SyuryoBi_3
          cHokensyo.kyufuSeigen_KyufuRitu_3 = hokensyoData(i).kyufuSeigen_KyufuRitu_3
          cHokensyo.KyufuSeigen_KyufuNaiyo_3 = hokensyoData(i).KyufuSeigen_KyufuNaiyo_3

          '指定給付制限
          If Not mAdo.isNullDate(cHokensyo.KyufuSeigen_KaisiBi_1) AndAlso cHokensyo.KyufuSeigen_KaisiBi_1 <= hifuYmd AndAlso _
              (mAdo.isNullDate(cHokensyo.KyufuSeigen_SyuryoBi_1) OrElse hifuYmd <= DateJp.CDate(Format(fc.d日付関係.西暦YMD(cHokensyo.KyufuSeigen_SyuryoBi_1) & " 23:59:59"))) Then
            ' Slots 1 to 3 are tested in order, and a later slot in force overwrites
            ' SiteiKyufuSeigen_Kubun. The other Sitei fields are copied only when that 区分 contains
            ' 減額, so a later slot without 減額 changes the 区分 but leaves earlier details in place.
            cHokensyo.SiteiKyufuSeigen_Kubun = hokensyoData(i).KyufuSeigen_Kubun_1
            If InStr(cHokensyo.SiteiKyufuSeigen_Kubun, "減額") > 0 Then
              cHokensyo.SiteiKyufuSeigen_Naiyo = hokensyoData(i).KyufuSeigen_Naiyo_1
              cHokensyo.SiteiKyufuSeigen_KaisiBi = hokensyoData(i).KyufuSeigen_KaisiBi_1
              cHokensyo.SiteiKyufuSeigen_SyuryoBi = hokensyoData(i).KyufuSeigen_SyuryoBi_1
              cHokensyo.SiteikyufuSeigen_KyufuRitu = hokensyoData(i).kyufuSeigen_KyufuRitu_1
              cHokensyo.SiteikyufuSeigen_KyufuNaiyo = hokensyoData(i).KyufuSeigen_KyufuNaiyo_1
            End If
          End If
          If Not mAdo.isNullDate(cHokensyo.KyufuSeigen_KaisiBi_2) AndAlso cHokensyo.KyufuSeigen_KaisiBi_2 <= hifuYmd AndAlso _
              (mAdo.isNullDate(cHokensyo.KyufuSeigen_SyuryoBi_2) OrElse hifuYmd <= DateJp.CDate(Format(fc.d日付関係.西暦YMD(cHokensyo.KyufuSeigen_SyuryoBi_2) & " 23:59:59"))) Then
            cHokensyo.SiteiKyufuSeigen_Kubun = hokensyoData(i).KyufuSeigen_Kubun_2
            If InStr(cHokensyo.SiteiKyufuSeigen_Kubun, "減額") > 0 Then
              cHokensyo.SiteiKyufuSeigen_Naiyo = hokensyoData(i).KyufuSeigen_Naiyo_2
              cHokensyo.SiteiKyufuSeigen_KaisiBi = hokensyoData(i).KyufuSeigen_KaisiBi_2
              cHokensyo.SiteiKyufuSeigen_SyuryoBi = hokensyoData(i).KyufuSeigen_SyuryoBi_2
              cHokensyo.SiteikyufuSeigen_KyufuRitu = hokensyoData(i).kyufuSeigen_KyufuRitu_2
              cHokensyo.SiteikyufuSeigen_KyufuNaiyo = hokensyoData(i).KyufuSeigen_KyufuNaiyo_2
            End If
          End If
          If Not mAdo.isNullDate(cHokensyo.KyufuSeigen_KaisiBi_3) AndAlso cHokensyo.KyufuSeigen_KaisiBi_3 <= hifuYmd AndAlso _
              (mAdo.isNullDate(cHokensyo.KyufuSeigen_SyuryoBi_3) OrElse hifuYmd <= DateJp.CDate(Format(fc.d日付関係.西暦YMD(cHokensyo.KyufuSeigen_SyuryoBi_3) & " 23:59:59"))) Then
            cHokensyo.SiteiKyufuSeigen_Kubun = hokensyoData(i).KyufuSeigen_Kubun_3
            If InStr(cHokensyo.SiteiKyufuSeigen_Kubun, "減額") > 0 Then
              cHokensyo.SiteiKyufuSeigen_Naiyo = hokensyoData(i).KyufuSeigen_Naiyo_3
              cHokensyo.SiteiKyufuSeigen_KaisiBi = hokensyoData(i).KyufuSeigen_KaisiBi_3
              cHokensyo.SiteiKyufuSeigen_SyuryoBi = hokensyoData(i).KyufuSeigen_SyuryoBi_3
              cHokensyo.SiteikyufuSeigen_KyufuRitu = hokensyoData(i).kyufuSeigen_KyufuRitu_3
              cHokensyo.SiteikyufuSeigen_KyufuNaiyo = hokensyoData(i).KyufuSeigen_KyufuNaiyo_3
            End If
          End If

          cHokensyo.JigyosyoNo43_Jno_1 = hokensyoData(i).JigyosyoNo43_Jno_1
          cHokensyo.JigyosyoNo43_Tanto_1 = hokensyoData(i).JigyosyoNo43_Tanto_1
          cHokensyo.JigyosyoNo43_KaisiBi_1 = hokensyoData(i).JigyosyoNo43_KaisiBi_1

          cHokensyo.JigyosyoNo43_Jno_2 = hokensyoData(i).JigyosyoNo43_Jno_2
          cHokensyo.JigyosyoNo43_Tanto_2 = hokensyoData(i).JigyosyoNo43_Tanto_2
          cHokensyo.JigyosyoNo43_KaisiBi_2 = hokensyoData(i).JigyosyoNo43_KaisiBi_2

          cHokensyo.JigyosyoNo43_Jno_3 = hokensyoData(i).JigyosyoNo43_Jno_3
          cHokensyo.JigyosyoNo43_Tanto_3 = hokensyoData(i).JigyosyoNo43_Tanto_3
          cHokensyo.JigyosyoNo43_KaisiBi_3 = hokensyoData(i).JigyosyoNo43_KaisiBi_3

          '指定JigyosyoNo43
          If cHokensyo.JigyosyoNo43_Jno_3 <> "" AndAlso cHokensyo.JigyosyoNo43_KaisiBi_3 <= hifuYmd Then
            ' Slot 3, then 2, then 1, is selected when its number is set and its date is on or
            ' before hifuYmd. When none qualifies, SiteiJigyosyoNo43 stays unset.
            cHokensyo.SiteiJigyosyoNo43_Jno = cHokensyo.JigyosyoNo43_Jno_3
            cHokensyo.SiteiJigyosyoNo43_Tanto = cHokensyo.JigyosyoNo43_Tanto_3
            cHokensyo.SiteiJigyosyoNo43_KaisiBi = cHokensyo.JigyosyoNo43_KaisiBi_3
          ElseIf cHokensyo.JigyosyoNo43_Jno_2 <> "" AndAlso cHokensyo.JigyosyoNo43_KaisiBi_2 <= hifuYmd Then
            cHokensyo.SiteiJigyosyoNo43_Jno = cHokensyo.JigyosyoNo43_Jno_2
            cHokensyo.SiteiJigyosyoNo43_Tanto = cHokensyo.JigyosyoNo43_Tanto_2
            cHokensyo.SiteiJigyosyoNo43_KaisiBi = cHokensyo.JigyosyoNo43_KaisiBi_2
          ElseIf cHokensyo.JigyosyoNo43_Jno_1 <> "" AndAlso cHokensyo.JigyosyoNo43_KaisiBi_1 <= hifuYmd Then
            cHokensyo.SiteiJigyosyoNo43_Jno = cHokensyo.JigyosyoNo43_Jno_1
            cHokensyo.SiteiJigyosyoNo43_Tanto = cHokensyo.JigyosyoNo43_Tanto_1
            cHokensyo.SiteiJigyosyoNo43_KaisiBi = cHokensyo.JigyosyoNo43_KaisiBi_1
          Else
          End If

          ' Only these two exact strings, written with full-width digits, make the card IsYobo.
          If cHokensyo.Yokaigodo = "要支援１" Or cHokensyo.Yokaigodo = "要支援２" Then
            cHokensyo.IsYobo = True
          End If

          cHokensyo.TajigyosyoColor = Color.White
          '----------自社の事業所番号との比較----------
          Dim 回数外0 As String
          Dim 回数外1 As String
          Dim 回数外2 As String
          Dim 回数外3 As String
          回数外0 = ""
          回数外1 = ""
          回数外2 = ""
          回数外3 = ""

          Dim JigyosyoNo43_index As Integer = 43
          Dim is本体版ですか As Boolean = False
          Dim is自社情報以外も検索する As Boolean = False
          Dim sJigyosyoName_Out2 As String = ""
          Dim sJigyosyoNo_Out2 As String = ""
          ' The selected office counts as 他事業所 only when it differs from the own number for 43 and
          ' also from the own number for 46. An empty own number also counts as different.
          Get自社情報_JigyosyoNo(JigyosyoNo43_index, 回数外0, 回数外1, 回数外3, is本体版ですか, is自社情報以外も検索する, sJigyosyoName_Out2, sJigyosyoNo_Out2)

          If 回数外1 = "" Or 回数外1 <> cHokensyo.SiteiJigyosyoNo43_Jno Then
            Dim JigyosyoNo46_index As Integer = 46
            is本体版ですか = False
            is自社情報以外も検索する = False
            sJigyosyoNo_Out2 = ""
            sJigyosyoName_Out2 = ""
            Get自社情報_JigyosyoNo(JigyosyoNo46_index, 回数外0, 回数外2, 回数外3, is本体版ですか, is自社情報以外も検索する, sJigyosyoNo_Out2, sJigyosyoName_Out2)

            ' Only then are IsTajigyosyo and a color from Get_居宅介護支援_Color set. An empty selected
            ' office keeps White.
            If 回数外2 = "" Or 回数外2 <> cHokensyo.SiteiJigyosyoNo43_Jno Then
              If cHokensyo.SiteiJigyosyoNo43_Jno <> "" Then
                cHokensyo.IsTajigyosyo = True
                cHokensyo.TajigyosyoColor = Get_居宅介護支援_Color(cHokensyo.SiteiJigyosyoNo43_Jno, 回数外1, 回数外2)
              End If
            End If
          End If

          Return cHokensyo

        End If
      End If
      ' Reached only by cards that were tested and did not match; their start becomes the cut-off
      ' for the next, older card.
      FirstStart_Dateには使わない_直近有効期間開始年月日 = sKaisibi
    Next i
    Return New cCashHokensyo
  End Function

#End Region

  ''' <summary>
  ''' Rebuilds _入退所情報_リスト for the target records from cデータ_入退所情報._TBL名. Any target left without rows
  ''' gets one entry made from its own admission fields.
  ''' </summary>
  Public Shared Function LoadData_入退所情報(ByVal adoObj As cAdo, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya) As Integer
    Dim rtn As Integer
    Dim myNew As New System.Text.StringBuilder
    Dim sq条件_利用者FK As New cSqlString
    Dim lst読込み_利用者 As New List(Of cCashRiyosya)

    '対象とする利用者検索KEY作成
    If updateRiyosyaIndexList Is Nothing OrElse (1 = updateRiyosyaIndexList.Length AndAlso 0 = updateRiyosyaIndexList(0)) Then
      ' An index list that is Nothing, or that holds only slot 0 with value 0, has no 1-based
      ' targets. It is taken to mean every record in mRiyosya.
      For Each c利用者 As cCashRiyosya In mRiyosya
        If Not c利用者 Is Nothing Then
          c利用者._入退所情報_リスト.Clear()
          lst読込み_利用者.Add(c利用者)
          sq条件_利用者FK.Add(c利用者.PK_Key, True, "'", ",", "")
        End If
      Next
    Else
      For i As Integer = 1 To UBound(updateRiyosyaIndexList)
        Dim rノ_利用者 As cCashRiyosya = riyosyaList(updateRiyosyaIndexList(i))
        If Not rノ_利用者 Is Nothing Then
          rノ_利用者._入退所情報_リスト.Clear()
          lst読込み_利用者.Add(rノ_利用者)
          sq条件_利用者FK.Add(rノ_利用者.PK_Key, True, "'", ",", "")
        End If
      Next i
    End If

    ' SelectAll yields one cAdo per row matching the key list; each row is matched to its record
    ' by key through Get利用者情報.
    For Each aDB As cAdo In New SelectAll(cデータ_入退所情報._TBL名, sq条件_利用者FK.Text("FK_利用者", False, False), "", adoObj)
      Dim str利用者FK As String = aDB.GetString("FK_利用者")
      Dim c利用者 As cCashRiyosya = Get利用者情報(str利用者FK)
      ' Rows whose key finds no record, shown by an empty PK_Key, are dropped.
      If "" = c利用者.PK_Key Then
        Continue For
      End If

      ' Load_1レコード fills the public fields named in MyPublicFieldList from the current row.
      Dim cデータ入退所情報 As New cデータ_入退所情報
      aDB.Load_1レコード(cデータ入退所情報, cデータ_入退所情報.MyPublicFieldList)
      c利用者._入退所情報_リスト.Add(cデータ入退所情報)
    Next

    '入退所履歴が登録されていない利用者は、利用者情報の入退所日から履歴を1件作る
    For Each c利用者 As cCashRiyosya In lst読込み_利用者
      ' Ensures each loaded target has at least one entry, built from SisetuNyusyoBi,
      ' SisetuTaisyoBi and the two 状況 fields, even when those dates are empty.
      If 0 = c利用者._入退所情報_リスト.Count Then
        '入所記録作成
        Dim cデータ入退所 As New cデータ_入退所情報
        With cデータ入退所
          .入所日 = c利用者.SisetuNyusyoBi

          .入所前の状況 = c利用者.入所前の状況
          .退所日 = c利用者.SisetuTaisyoBi
          .退所後の状況 = c利用者.TaisyoGoJokyo
        End With
        c利用者._入退所情報_リスト.Add(cデータ入退所)
      End If
    Next

    Return rtn
  End Function

  ''' <summary>
  ''' The invoice's addressee for 請求書住所区分 i, chosen as 宛名ラベル印刷 chooses it: 1 to 3 contact 1 to 3, any other
  ''' the resident himself. Postal code, address to 住所 (住所1), 住所2, name, relation.
  ''' </summary>
  Public Function Get請求書送付先(ByVal i As Integer) As String()
    Select Case i
      Case 1 : Return {Renraku1_YubinNo, Renraku1_JusyoKen & Renraku1_JusyoSiku & Renraku1_JusyoSonota1, Renraku1_JusyoSonota2, Renraku1_Simei, Renraku1_Kankei}
      Case 2 : Return {Renraku2_YubinNo, Renraku2_JusyoKen & Renraku2_JusyoSiku & Renraku2_JusyoSonota1, Renraku2_JusyoSonota2, Renraku2_Simei, Renraku2_Kankei}
      Case 3 : Return {Renraku3_YubinNo, Renraku3_JusyoKen & Renraku3_JusyoSiku & Renraku3_JusyoSonota1, Renraku3_JusyoSonota2, Renraku3_Simei, Renraku3_Kankei}
      Case Else : Return {yubinNo, JusyoKen & JusyoSiku & JusyoSonota1, JusyoSonota2, simei, "本人"}
    End Select
  End Function

  ''' <summary>
  ''' Returns the stay that cデータ_入退所情報.f_find入退所期間情報 finds for i対象年月日. Outputs start cleared, so
  ''' with is入退所履歴のみ参照する and no stay found, the caller gets empty values.
  ''' </summary>
  Public Sub s_Get施設入所日By入退所履歴(ByVal i対象年月日 As Date, ByRef o入所日 As Date, ByRef o入所前の状況 As String, ByRef o退所日 As Date, ByRef o退所後の状況 As String, ByVal is入退所履歴のみ参照する As Boolean)
    o入所日 = Nothing
    o入所前の状況 = ""
    o退所日 = Nothing
    o退所後の状況 = ""

    Dim c入退所期間info As cデータ_入退所情報 = cデータ_入退所情報.f_find入退所期間情報(Me._入退所情報_リスト, i対象年月日)
    ' Without a stay and without the history-only flag, the record's own admission and discharge
    ' fields are returned instead.
    If c入退所期間info Is Nothing Then
      '入退所履歴無し
      If is入退所履歴のみ参照する Then
        '終了
        Return
      End If
      '利用者入所状況参照
      o入所日 = Me.SisetuNyusyoBi
      o退所日 = Me.SisetuTaisyoBi

      o入所前の状況 = Me.入所前の状況
      o退所後の状況 = Me.TaisyoGoJokyo
    Else
      o入所日 = c入退所期間info.入所日
      o退所日 = c入退所期間info.退所日

      o入所前の状況 = c入退所期間info.入所前の状況
      o退所後の状況 = c入退所期間info.退所後の状況
    End If
  End Sub
  ''' <summary>
  ''' Month form of the search. It tries each day of i対象年月 and returns the first stay found. When no
  ''' day matches, it always falls back to the record's own fields.
  ''' </summary>
  Public Sub s_Get施設入所日By入退所履歴(ByVal i対象年月 As Integer, ByRef o入所日 As Date, ByRef o入所前の状況 As String, ByRef o退所日 As Date, ByRef o退所後の状況 As String, Optional ByVal i開始日付_Int As Integer = 0, Optional ByVal i終了日付_Int As Integer = 0)
    '＜該当対象年月に一致する入退所期間を調査して返す＞
    o入所日 = Nothing
    o入所前の状況 = ""
    o退所日 = Nothing
    o退所後の状況 = ""

    '指定期間の日ごとに入退所期間を検索する
    Dim c入退所期間Info As cデータ_入退所情報
    ' A zero bound means the first or the last day of the month; either bound can be narrowed by
    ' passing a day number.
    Dim i開始日付 As Integer = i開始日付_Int
    If 0 = i開始日付 Then
      i開始日付 = fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月初(i対象年月))
    End If
    Dim i終了日付 As Integer = i終了日付_Int
    If 0 = i終了日付 Then
      i終了日付 = fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月末(i対象年月))
    End If
    ' Days are tried in rising order. With a stay starting on day 15 and no earlier one, days 1 to
    ' 14 find nothing, and day 15 returns that stay.
    For i日付_Int As Integer = i開始日付 To i終了日付
      Dim d日付 As Date = fc.d日付関係.西暦YM_Int2Date日指定(i対象年月, i日付_Int)
      c入退所期間Info = cデータ_入退所情報.f_find入退所期間情報(Me._入退所情報_リスト, d日付)
      If Not c入退所期間Info Is Nothing Then
        o入所日 = c入退所期間Info.入所日
        o退所日 = c入退所期間Info.退所日

        o入所前の状況 = c入退所期間Info.入所前の状況
        o退所後の状況 = c入退所期間Info.退所後の状況
        Return
      End If
    Next

    '利用者入所状況参照
    o入所日 = Me.SisetuNyusyoBi
    o退所日 = Me.SisetuTaisyoBi
    o入所前の状況 = Me.入所前の状況
    o退所後の状況 = Me.TaisyoGoJokyo
  End Sub

  ''' <summary>
  ''' 入所利用者とショート利用者の利用者Keyを取得する
  ''' </summary>
  Public Shared Sub Get入所区分別利用者Keys(ByVal is本日時点 As Boolean, ByVal is基準年月指定なし As Boolean, ByRef 入所利用者FKリスト As List(Of String), ByRef ショート利用者FKリスト As List(Of String))
    ' Builds the date condition for T_施設利用管理_部屋予約: reservations covering the current day, every
    ' reservation, or those overlapping the month in mFirstCare_共通情報.Selected基準年月.
    Dim d基準年月WHERE As String
    If is本日時点 Then
      d基準年月WHERE = String.Format("'{0}' BETWEEN [開始日] AND [終了日]", fc.d日付関係.西暦YMD(fc.d日付関係.当日))
    ElseIf is基準年月指定なし Then
      d基準年月WHERE = "1 = 1"
    Else
      ' Overlap test: start on or before the month end ({1}) and end on or after the month start
      ' ({0}).
      d基準年月WHERE = String.Format("[開始日] <= '{1}' AND [終了日] >= '{0}'", fc.d日付関係.西暦YMD(fc.d日付関係.西暦YM_Int2Date月初(mFirstCare_共通情報.Selected基準年月)), fc.d日付関係.西暦YMD(fc.d日付関係.西暦YM_Int2Date月末(mFirstCare_共通情報.Selected基準年月)))
    End If

    '入所利用者FKリスト
    入所利用者FKリスト = New List(Of String)
    Dim ado入所 As cAdo = fc.AdoObj_Seq
    ' Two DISTINCT queries split on 利用形態 'ショート用', each on its own cAdo. A record with both kinds
    ' of reservation appears in both lists.
    Dim sq入所 As String = String.Format("Select Distinct [FK_利用者] From [{0}] {1} {2} AND [利用形態] <> 'ショート用'", "T_施設利用管理_部屋予約", mAdo.AdoMakeSqlWhere("", False), d基準年月WHERE)
    ado入所.GetRs(sq入所)
    While Not ado入所.EOF
      入所利用者FKリスト.Add(ado入所.GetString("FK_利用者"))
      ado入所.MoveNext()
    End While
    ado入所 = Nothing

    'ショート利用者FKリスト
    ショート利用者FKリスト = New List(Of String)
    Dim Ado_ショート As cAdo = fc.AdoObj_Seq
    Dim sq_ショート As String = String.Format("Select Distinct [FK_利用者] From [{0}] {1} {2} AND [利用形態] = 'ショート用'", "T_施設利用管理_部屋予約", mAdo.AdoMakeSqlWhere("", False), d基準年月WHERE)
    Ado_ショート.GetRs(sq_ショート)
    While Not Ado_ショート.EOF
      ショート利用者FKリスト.Add(Ado_ショート.GetString("FK_利用者"))
      Ado_ショート.MoveNext()
    End While
    Ado_ショート = Nothing
  End Sub

  ''' <summary>
  ''' ショート利用時の保険証情報を返す
  ''' </summary>
  Public Function getショート利用時の保険証情報(ByVal targetDate As Date) As cCashHokensyo
    '月末時点の保険証を優先する
    Dim month_lastDay As Date = fc.d日付関係.月末(targetDate)

    '月末から逆順に支援事業所が設定された保険証情報を検索する
    For i As Integer = month_lastDay.Day To 1 Step -1
      ' Tries each day from the month end of targetDate back to day 1. Each try uses
      ' GetHokensyoInf with isDay, on the record Get利用者情報 returns for this key, so the latest card
      ' with a usable office wins.
      Dim cHokensyo As cCashHokensyo = Get利用者情報(Me.PK_Key).GetHokensyoInf(
                                          siteiBi:=fc.d日付関係.月初(targetDate).AddDays(i - 1),
                                          isDay:=True)

      ' A 要支援 card counts when it has a 地域包括支援センター number, even without a 居宅 office. Any other
      ' card needs SiteiJigyosyoNo43_Jno.
      If cHokensyo.IsYobo AndAlso String.Empty <> cHokensyo.HokatuJigyosyoNo Then
        '地域包括支援センター事業者番号が設定されている保険証情報を採用
      ElseIf cHokensyo.SiteiJigyosyoNo43_Jno = String.Empty Then
        Continue For
      End If

      Return cHokensyo
    Next

    ' No day produced a usable card, so an empty new card is returned.
    Return New cCashHokensyo
  End Function

End Class
