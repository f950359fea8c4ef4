''' <summary>
''' Maps the program's database table names to constants and builds the start of SQL queries that
''' skip soft-deleted rows, meaning rows whose [レコード削除情報] column is not Null. Missing numbers are
''' stored as a sentinel value, and the isNull and Null2 helpers test for that value or turn it into
''' 0. Missing dates are recognised by their year (1, 1899 or 1900-01-01), optionally combined with
''' a midnight time check. Callers take a Where fragment from AdoMakeSqlWhere or AdoMakeSqlSelectAll
''' and append their own conditions when isSingle is False.
''' </summary>
Module AdoHelper
    Public Const UNIQUE_KEYNAME As String = "更新キー"
    Public Const TBL_KANRI As String = "管理情報"
    Public Const TBL_USER As String = "ユーザー情報ファイル"
    Public Const TBL_SYOKUIN As String = "登録_職員TBL"
    Public Const TBL_MS_JIGYOSYO As String = "登録_サービス事業者TBL"
    Public Const TBL_JISYAJOHO As String = "登録_自社TBL"
    Public Const TBL_HOKENSYA As String = "登録_保険者TBL"
    Public Const TBL_RIYOSYA As String = "利用者_個人TBL"
    Public Const TBL_HOKENSYO As String = "利用者_被保険者証TBL"
    Public Const TBL_KOHI As String = "利用者_公費資格証明TBL"
    Public Const TBL_FUTAN As String = "利用者_負担額TBL"
    Public Const TBL_LOG As String = "log"
    Public Const TBL_HISTORY As String = "ヒストリ情報"
    Public Const TBL_BUNREI As String = "文例設定TBL"
    Public Const TBL_HOLIDAY As String = "登録_祝祭日情報TBL"
    Public Const TBL_PROGRAM As String = "プログラムアップロード用TBL"
    Public Const TBL_TEISU As String = "制御_定数TBL"
    Public Const TBL_KAKIN_JOHO As String = "登録_課金TBL"
    Public Const TBL_SODAN As String = "利用者_相談管理TBL"
    Public Const TBL_NINTEI As String = "利用者_認定調査TBL"
    Public Const TBL_KOZA As String = "利用者_口座振替TBL"   '' 2017-10-12
    Public Const TBL_PLAN_MAIN As String = "プラン_メインTBL"
    Public Const TBL_JISSEKI_MAIN As String = "実績_メインTBL"
    Public Const TBL_PLAN As String = "プラン_居宅月間TBL"
    Public Const TBL_JISSEKI As String = "実績_居宅月間TBL"
    Public Const TBL_PLAN_WEEK As String = "プラン_居宅週間TBL"
    Public Const TBL_PLAN_TANNISU As String = "計画_単位数管理TBL"
    Public Const TBL_JISSEKI_TANNISU As String = "実績_単位数管理TBL"
    Public Const TBL_KEIKAKUSYO_KIJUN As String = "サービス計画_基準TBL"
    Public Const TBL_KEIKAKUSYO_1 As String = "居宅S計画1TBL"
    Public Const TBL_KEIKAKUSYO_2 As String = "居宅S計画2TBL"
    Public Const TBL_KEIKAKUSYO_2_KADAI_MIDASHI As String = "居宅S計画2_課題_見出しTBL"
    Public Const TBL_KEIKAKUSYO_2_KADAI As String = "居宅S計画2_課題TBL"
    Public Const TBL_KEIKAKUSYO_2_TYOKIMOKUHYO As String = "居宅S計画2_長期目標TBL"
    Public Const TBL_KEIKAKUSYO_2_TANKIMOKUHYO As String = "居宅S計画2_短期目標TBL"
    Public Const TBL_KEIKAKUSYO_2_SERVICENAIYO As String = "居宅S計画2_サービス内容TBL"
    Public Const TBL_KEIKAKUSYO_2_SERVICESYUBETSU As String = "居宅S計画2_サービス種別TBL"
    Public Const TBL_KEIKAKUSYO_2_TEIKYOJIGYOSYO As String = "居宅S計画2_提供事業所TBL"
    Public Const TBL_KEIKAKUSYO_2_HINDO As String = "居宅S計画2_頻度TBL"
    Public Const TBL_KEIKAKUSYO_2_KIKAN As String = "居宅S計画2_期間TBL"
    Public Const TBL_KEIKAKUSYO_3 As String = "居宅S計画3TBL"
    Public Const TBL_KEIKAKUSYO_WEEK As String = "居宅S計画週間TBL"
    Public Const TBL_KEIKAKUSYO_4 As String = "居宅S計画4TBL"
    Public Const TBL_KEIKAKUSYO_5_KIHON As String = "居宅S計画5_基本TBL"
    Public Const TBL_KEIKAKUSYO_5_SYOSAI As String = "居宅S計画5_詳細TBL"
    Public Const TBL_KEIKAKUSYO_6 As String = "居宅S計画6TBL"
    Public Const TBL_KEIKAKUSYO_M_KIHON As String = "居宅S計画モニタリング・評価_基本TBL"
    Public Const TBL_KEIKAKUSYO_M_SERVICE As String = "居宅S計画モニタリング・評価_サービス詳細TBL"
    Public Const TBL_KEIKAKUSYO_M_HYOKA As String = "居宅S計画モニタリング・評価_評価詳細TBL"
    Public Const TBL_KEIKAKUSYO_NIKKA As String = "居宅S計画3_日課TBL"
    Public Const TBL_KEIKAKUSYO_3_JIKANWARI As String = "居宅S計画_時間割TBL"
    Public Const TBL_YOBOU_KEIKAKUSYO_1 As String = "予防_居宅S計画1TBL"
    Public Const TBL_YOBOU_KEIKAKUSYO_2 As String = "予防_居宅S計画2TBL"
    Public Const TBL_YOBOU_KEIKAKUSYO_3 As String = "予防_居宅S計画3TBL"
    Public Const TBL_YOBOU_KEIKAKUSYO_4 As String = "予防_居宅S計画4TBL"
    Public Const TBL_YOBOU_KEIKAKUSYO_5_KIHON As String = "予防_居宅S計画5_基本TBL"
    Public Const TBL_YOBOU_KEIKAKUSYO_5_SYOSAI As String = "予防_居宅S計画5_詳細TBL"
    Public Const TBL_YOBOU_KEIKAKUSYO_6_KIHON As String = "予防_居宅S計画6_基本TBL"
    Public Const TBL_YOBOU_KEIKAKUSYO_6_SYOSAI As String = "予防_居宅S計画6_詳細TBL"
    Public Const TBL_YOBOU_KEIKAKUSYO_7 As String = "予防_居宅S計画7TBL"
    Public Const TBL_YOBOU_KEIKAKUSYO_8_KIHON As String = "予防_居宅S計画8_基本TBL"
    Public Const TBL_YOBOU_KEIKAKUSYO_8_SYOSAI As String = "予防_居宅S計画8_詳細TBL"
    Public Const TBL_YOBOU_KEIKAKUSYO_S_KIHON As String = "予防_支援計画表_基本TBL"
    Public Const TBL_YOBOU_KEIKAKUSYO_S_ASSESS As String = "予防_支援計画表_アセスメント詳細TBL"
    Public Const TBL_YOBOU_KEIKAKUSYO_S_MOKUHYO As String = "予防_支援計画表_目標詳細TBL"
    Public Const TBL_YOBOU_KEIKAKUSYO_S_POINT As String = "予防_支援計画表_ポイント詳細TBL"
    Public Const TBL_YOBOU_KEIKAKUSYO_WEEK_K As String = "予防_居宅S計画週間_基本TBL"
    Public Const TBL_YOBOU_KEIKAKUSYO_WEEK As String = "予防_居宅S計画週間TBL"
    Public Const TBL_KEIKAKUSYO_KIHONTYOUSA As String = "居宅S計画_基本調査TBL"
    Public Const TBL_T_KEIKAKUSYO_KIHON As String = "提供サービス計画書_基本状況TBL"
    Public Const TBL_T_KEIKAKUSYO_RIYOUSYAJYOKYO1 As String = "提供サービス計画書_利用者状況1_TBL"
    Public Const TBL_T_KEIKAKUSYO_RIYOUSYAJYOKYO2 As String = "提供サービス計画書_利用者状況2_TBL"
    Public Const TBL_T_KEIKAKUSYO11 As String = "訪問介護計画書TBL"
    Public Const TBL_T_KEIKAKUSYO13K As String = "訪問看護計画書TBL"
    Public Const TBL_T_KEIKAKUSYO13H As String = "訪問看護報告書TBL"   '' 2014-07-08
    Public Const TBL_T_KEIKAKUSYO15 As String = "通所介護計画書TBL"
    Public Const TBL_T_KEIKAKIROKU_KIHON As String = "提供サービス計画書_経過記録_基本TBL"
    Public Const TBL_T_KEIKAKIROKU_SYOSAI As String = "提供サービス計画書_経過記録_詳細TBL"
    Public Const TBL_KAIGOSHIENKEIKA As String = "介護支援経過TBL"
    Public Const TBL_MOSIKOMI As String = "サービス利用申し込みTBL"   ''2010/06/16
    Public Const TBL_JISSEKI_JISYO As String = "実績_事象TBL"   ''2011-12-08
    Public Const TBL_ASESUMENTO As String = "簡易アセスメントTBL"   ''2011-12-08
    Public Const TBL_GUIDELINE As String = "ガイドラインTBL"
    Public Const TBL_MAIN_GUIDELINE As String = "ガイドライン_メインTBL"

    Public Const TBL_GUIDELINE_フェースシート As String = "ガイドライン_フェースシートTBL"
    Public Const TBL_GUIDELINE_家族状況 As String = "ガイドライン_家族状況TBL"
    Public Const TBL_GUIDELINE_サービス利用 As String = "ガイドライン_サービス利用TBL"
    Public Const TBL_GUIDELINE_住居の状況 As String = "ガイドライン_住居の状況TBL"
    Public Const TBL_GUIDELINE_健康状態 As String = "ガイドライン_健康状態TBL"
    Public Const TBL_GUIDELINE_全体のまとめ As String = "ガイドライン_全体のまとめTBL"
    Public Const TBL_GUIDELINE_全体のまとめサブ As String = "ガイドライン_全体のまとめサブTBL"
    Public Const TBL_GUIDELINE_全体のまとめ2 As String = "ガイドライン_全体のまとめ2TBL"
    Public Const TBL_GUIDELINE_一日の予定 As String = "ガイドライン_一日の予定"
    Public Const TBL_GUIDELINE_基本動作 As String = "ガイドライン_基本動作TBL"
    Public Const TBL_GUIDELINE_入浴 As String = "ガイドライン_入浴TBL"
    Public Const TBL_GUIDELINE_食事 As String = "ガイドライン_食事TBL"
    Public Const TBL_GUIDELINE_排泄 As String = "ガイドライン_排泄TBL"
    Public Const TBL_GUIDELINE_生活管理 As String = "ガイドライン_生活管理TBL"
    Public Const TBL_GUIDELINE_コミュニケーション As String = "ガイドライン_コミュニケーションTBL"
    Public Const TBL_GUIDELINE_行動障害 As String = "ガイドライン_行動障害TBL"
    Public Const TBL_GUIDELINE_医療 As String = "ガイドライン_医療TBL"
    Public Const TBL_GUIDELINE_医師の意見 As String = "ガイドライン_医師の意見TBL"

    Public Const TBL_HOUKATU_PROGURAM_01 As String = "包括的自立支援プログラム01_TBL"
    Public Const TBL_HOUKATU_PROGURAM_02 As String = "包括的自立支援プログラム02_TBL"

    ''ＭＤＳ関連_2012_8_24
    Public Const TBL_MDS_ACCESSMENT As String = "MDSアセスメント_TBL"
    Public Const TBL_MDS_SOUDANUKETUKE As String = "MDS相談受付表_TBL"
    Public Const TBL_MDS_CAPS As String = "MDSキャップス_TBL"
    Public Const TBL_MDS_CAPS_TRIGER As String = "MDSCAPS_トリガー_TBL"
    Public Const TBL_MDS_CAPS_MONDAINOYOUIN As String = "MDSCAPS_問題の要因_TBL"
    Public Const TBL_MDS_CAPS_HOUKOUSEI As String = "MDSCAPS_方向性_TBL"   ''2012-12-11_

    Public Const TBL_SEIKYU_TEJUN As String = "請求手順_定義TBL"
    Public Const TBL_SEIKYU_RIYOSYA As String = "請求手順_利用者別TBL"

    ''2012-1-12_
    Public Const TBL_NINTEICYOUSA As String = "認定調査票TBL"

    Public Const TBL_NYUSYO_MAIN As String = "短施_個別入所_メインTBL"
    Public Const TBL_NYUSYO_KOBETU As String = "短施_個別入所TBL"

    Public Const TBL_TIIKI As String = "HA_地域定義TBL"
    Public Const TBL_GROUP As String = "HA_グループ定義TBL"

    Public Const TBL_KOJINTENKAI As String = "HA_週月個人展開情報TBL"
    Public Const TBL_KYUKAJOHO As String = "HA_ヘルパー休暇情報TBL"

    Public Const TBL_GYOMU_MASTER As String = "HA_他業務定義TBL"
    Public Const TBL_GYOMU_DATA As String = "HA_他業務個別TBL"

    Public Const TBL_TINGIN_MASTER As String = "HA_個別賃金設定TBL"

    Public Const TBL_KEIKAKUSYO As String = "HA_訪問介護計画書TBL"
    Public Const TBL_KEIKAKUSYO_SYOSAI As String = "HA_訪問介護計画書サービス詳細TBL"

    Public Const TBL_SERVICE_KIROKUBO As String = "HA_サービス提供記録簿TBL"

    Public Const TBL_KOTUHI_RIREKI As String = "HA_交通費履歴TBL"

    Public Const TBL_TINGIN_SYOSAI As String = "HA_賃金詳細定義TBL"
    Public Const TBL_GENZAI_LOG As String = "HA_現在ログ情報TBL"
    Public Const TBL_EVENT As String = "HA_イベント区分定義TBL"

    Public Const TBL_YURYO_KAKIN As String = "登録_有料課金TBL"

    Public Const TBL_報告連絡 As String = "日常_報告連絡TBL"
    Public Const TBL_注意事項 As String = "利用者_注意事項TBL"

    Public Const TBL_TEIKYOHYO_LINK_SOSIN As String = "送信_提供票Link_TBL"
    Public Const TBL_TEIKYOHYO_LINK_JUSIN As String = "受信_提供票Link_TBL"
    Public Const TBL_JISSEKI_LINK_SOSIN As String = "送信_実績報告Link_TBL"
    Public Const TBL_JISSEKI_LINK_JUSIN As String = "受信_実績報告Link_TBL"

    Public Const TBL_TEIKYOHYO_RESP_SOSIN As String = "送信_提供票送達_TBL"
    Public Const TBL_TEIKYOHYO_RESP_JUSIN As String = "受信_提供票送達_TBL"
    Public Const TBL_JISSEKI_RESP_SOSIN As String = "送信_実績報告送達_TBL"
    Public Const TBL_JISSEKI_RESP_JUSIN As String = "受信_実績報告送達_TBL"

    Public Const TBL_BANK As String = "銀行マスタTBL"
    Public Const TBL_SITEN As String = "支店マスタTBL"

    Public Const TBL_請求_履歴一覧 As String = "請求_履歴一覧TBL"

    ''2017-10-11
    Public Const TBL_日常業務_日誌_基本 As String = "日常業務_日誌_基本TBL"
    Public Const TBL_日常業務_日誌_詳細 As String = "日常業務_日誌_詳細TBL"
    Public Const TBL_日常業務_日誌_ひな型 As String = "日常業務_日誌_ひな型TBL"

    ''' <summary>
    ''' The hex literal &amp;H80000000 is an Integer in VB, so this sentinel equals Integer.MinValue
    ''' (-2147483648). Because that value can never be a real count or key, it marks a missing
    ''' integer.
    ''' </summary>
    Public Const NULL_INT As Integer = &H80000000
    ''' <summary>
    ''' The literal here is also an Integer, so it is sign-extended when widened to Long. The stored
    ''' value is -2147483648, the same number as NULL_INT, which lets isNullLong match integers that
    ''' were read and widened.
    ''' </summary>
    Public Const NULL_LONG As Long = &H80000000
    ''' <summary>
    ''' isNullDate treats a date in this year at exactly 00:00:00 as empty.
    ''' </summary>
    Public Const NULL_DATE_YEAR As Integer = 1899

    ''' <summary>
    ''' Returns only the Where clause, with an optional alias. For example, prefix "a" with isSingle
    ''' False gives " Where a.[レコード削除情報] Is Null And ", so the caller must append a further
    ''' condition. With isSingle True the clause ends after "Is Null " and is complete as it stands.
    ''' </summary>
    Public Function AdoMakeSqlWhere(Optional ByVal prefix As String = "", Optional ByVal isSingle As Boolean = False) As String
        Dim aAnd As String = ""
        If isSingle = False Then aAnd = "And "
        If prefix <> "" Then prefix = prefix & "."
        Return String.Format(" Where {0}[レコード削除情報] Is Null {1}", prefix, aAnd)
    End Function

    ''' <summary>
    ''' The alias goes into the From part before ".", which is appended only afterwards, so the same
    ''' prefix works as both alias and column qualifier. For example, tblName "log", prefix "L" and
    ''' isSingle True give "Select *  From [log] L  Where L.[レコード削除情報] Is Null ".
    ''' </summary>
    Public Function AdoMakeSqlSelectAll(ByVal tblName As String, Optional ByVal prefix As String = "", Optional ByVal isSingle As Boolean = False) As String
        Dim aFromWhere As String = String.Format(" From [{0}] {1} ", tblName, prefix)
        Dim aAnd As String = ""
        If isSingle = False Then aAnd = "And "
        If prefix <> "" Then prefix = prefix & "."
        Return String.Format("Select * {0} Where {1}[レコード削除情報] Is Null {2}", aFromWhere, prefix, aAnd)
    End Function
    ''' <summary>
    ''' Only the sentinel counts as null; 0 and negative numbers other than Integer.MinValue are
    ''' real values.
    ''' </summary>
    Public Function isNullInt(ByVal i As Integer) As Boolean
        If i = NULL_INT Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function isNullLong(ByVal l As Long) As Boolean
        If l = NULL_LONG Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Any date with a time of day other than midnight is never empty. A midnight date is turned
    ''' into text with the current culture and handed to the String overload, which applies the year
    ''' rules.
    ''' </summary>
    Public Function isNullDate(ByVal d As Date) As Boolean
        If "00:00" <> Format(d, "HH:mm") Then Return False
        Return isNullDate(d.ToString)
    End Function

    ''' <summary>
    ''' Text that IsDate rejects, including an empty string, counts as empty. So does 1900-01-01 at
    ''' any time of day.
    ''' </summary>
    Public Function isNullDate(ByVal d As String) As Boolean
        If Not IsDate(d) Then Return True
        If DatePart("yyyy", d) = 1900 AndAlso
           DatePart("m", d) = 1 AndAlso
           DatePart("d", d) = 1 Then Return True
        ' And binds tighter than OrElse. Year 1 is therefore empty at any time, but year 1899 is
        ' empty only at 00:00:00. For example, "1899/12/30 00:00:00" gives True and "1899/12/30
        ' 10:00:00" gives False.
        If DatePart("yyyy", d) = 1 OrElse DatePart("yyyy", d) = NULL_DATE_YEAR And
              DatePart("h", d) = 0 And
              DatePart("n", d) = 0 And
              DatePart("s", d) = 0 Then Return True

        Return False
    End Function

    ''' <summary>
    ''' Turns the sentinel into 0 for arithmetic and display; every other value, including a real 0,
    ''' passes through unchanged.
    ''' </summary>
    Public Function Null2Long(ByVal inval As Long) As Long
        If isNullLong(inval) Then Return 0
        Return inval
    End Function

    ''' <summary>
    ''' Same mapping as Null2Long for Integer values: only Integer.MinValue becomes 0.
    ''' </summary>
    Public Function Null2Int(ByVal inval As Integer) As Integer
        If isNullInt(inval) Then Return 0
        Return inval
    End Function

End Module
