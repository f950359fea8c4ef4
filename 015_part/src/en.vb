''' <summary>
''' Extends FCLib.en with SQL condition fragments, enum/string conversion helpers, a display-text
''' mapper and the code constants and enums used across the screens and billing forms. Two constants
''' and one shared property return WHERE-clause fragments on the ケア記録分類 and 設定画面ID columns, and the
''' property takes its code from the nested 居住サービス_設定画面ID class. enumToString and StringToenum
''' convert any enum to and from a "value.name" string, and they round-trip only when both use the
''' same Is数値付き setting. Get入所区分Text turns a 入所区分 value into label text. The remaining members are
''' nested constant-holder classes and enums whose integer values act as codes, indexes and form row
''' or column positions.
''' </summary>
Public Class en
    Inherits FCLib.en

    Public Const 居住サービス_SQL_展開時削除対象 As String = "ケア記録分類" & " IS NULL"
    Public Const 居住サービス_SQL_課金記録 As String = "ケア記録分類" & " IS NOT NULL"
    Public Shared ReadOnly Property 居住サービス_SQL_展開時削除しない対象() As String
        Get
            ' Builds "(設定画面ID <> '5')" from the POS連携バッチ code. Under SQL three-valued logic, a row
            ' whose 設定画面ID is NULL does not satisfy <>, so such rows are not selected either. The
            ' parentheses keep the condition intact when it is combined with OR.
            Return String.Format("(設定画面ID <> '{0}')", 居住サービス_設定画面ID.POS連携バッチ)
        End Get
    End Property
    ''' <summary>
    ''' With Is数値付き True the result is the integer value, a dot, then the member name. Without it,
    ''' only the name is returned. For an integer not defined in the enum, GetName returns Nothing,
    ''' and &amp; treats that as an empty string, so the numbered form ends in a bare dot.
    ''' </summary>
    Public Shared Function enumToString(ByVal en As [Enum], Optional ByVal Is数値付き As Boolean = True) As String
        If Is数値付き Then
            ' Example: 入所区分.ショート gives "3.ショート" and タブシート_番号.非初期化 gives "-1.非初期化". Parsing
            ' ToString() back gives the same value, and CInt turns it into its integer.
            Return CStr(CInt(System.Enum.Parse(en.GetType(), en.ToString()))) & "." & System.Enum.GetName(en.GetType(), en)
        Else
            Return System.Enum.GetName(en.GetType(), en)
        End If
    End Function
    ''' <summary>
    ''' Reverses enumToString. With Is数値付き True, everything up to and including the first dot is
    ''' dropped: "3.ショート" becomes "ショート", which parses to 入所区分.ショート. If the string has no dot,
    ''' IndexOf returns -1 and Substring(0) keeps the whole string. Enum.Parse also accepts a
    ''' numeric string, so "3" parses as value 3. An unknown name makes Parse throw, and a Nothing
    ''' Str throws at IndexOf when the flag is set.
    ''' </summary>
    Public Shared Function StringToenum(Of T)(ByVal Str As String, Optional ByVal Is数値付き As Boolean = True) As T
        Dim 変換後名称 As String = Str
        If Is数値付き Then
            変換後名称 = Str.Substring(Str.IndexOf(".") + 1)
        End If
        ' Enum.Parse returns Object, and the result is converted to T on return, so T must be the
        ' enum type the text came from.
        Return [Enum].Parse(GetType(T), 変換後名称)
    End Function
    ''' <summary>
    ''' Most labels are built from the text returned by fc_.Get入所Or入居(), so they follow whatever
    ''' that call returns. 指定なし gives an empty string, but an integer outside the enum falls to Case
    ''' Else and gives Nothing, which lets callers tell the two cases apart.
    ''' </summary>
    Public Shared Function Get入所区分Text(ByVal 区分 As 入所区分) As String

        Select Case 区分
            Case 入所区分.指定なし
                Return ""
            Case 入所区分.入所Orショート
                Return fc_.Get入所Or入居() & "+ショートステイ"
            Case 入所区分.入所
                Return fc_.Get入所Or入居()
            Case 入所区分.ショート
                Return "ショートステイ"
            Case 入所区分.未入所
                Return "未" & fc_.Get入所Or入居()
            Case Else
                Return Nothing
        End Select

    End Function
    ''' <summary>
    ''' String codes for 設定画面ID in residence-service records. 月単位 and 日単位_全利用者 share "1", so the
    ''' code alone cannot tell those two apart. POS連携バッチ is the value excluded by
    ''' 居住サービス_SQL_展開時削除しない対象.
    ''' </summary>
    Public MustInherit Class 居住サービス_設定画面ID
        Public Const 月単位 As String = "1"
        Public Const 日単位_全利用者 As String = "1"
        Public Const 日単位_利用者 As String = "2"
        Public Const POS連携バッチ As String = "5"
        Public Const 日単位_随時_食事課金 As String = "6"
    End Class

    ''' <summary>
    ''' をサービス_提供_居住.サービス種類番号　の選択肢にする為に作成します
    ''' </summary>
    ''' <remarks></remarks>
    Public MustInherit Class サービス種類番号
        ' 要件、GH入居、特定入所、地特入所、特養入所、小規模入所(小特)
        ' 要件、新総合事業に加わった場合ここに新規追加
        Public Const GH_入所 As String = "32"
        Public Const GH_短期 As String = "38"
        Public Const GH_入所_予防 As String = "37"
        Public Const GH_短期_予防 As String = "39"
        Public Const 特定_入所 As String = "33"
        Public Const 特定_短期 As String = "27"
        Public Const 地特_入所 As String = "36"
        Public Const 地特_短期 As String = "28"
        Public Const 特養_入所 As String = "51"
        Public Const 特養_短期 As String = "21"
        Public Const 特養_短期_予防 As String = "24"
        Public Const 小特_入所 As String = "54"
        Public Const 老健_入所 As String = "52"
        Public Const 老健_短期 As String = "22"
        Public Const 老健_短期_予防 As String = "25"
        Public Const 介護医療院_入所 As String = "55"
        ''' <summary>
        ''' 2A and 2B contain letters, which is why every code here is a String. Compare them as
        ''' text, not as numbers.
        ''' </summary>
        Public Const 介護医療院_短期 As String = "2A"
        Public Const 介護医療院_短期_予防 As String = "2B"

    End Class

#Region "サービス計画書"
#Region "アセスメント"
#Region "提供サービス計画書"
#End Region

#End Region
#Region "日常業務"
#Region "提供"
#End Region

#End Region
#End Region
#Region "TOP画面"
#End Region
#Region "プラン"
#End Region

#Region "日常業務"

#Region "送迎管理"
#End Region
#Region "予約管理"

#End Region

#End Region
#Region "請求"
#End Region
#Region "各種登録情報"
#End Region

    ''' <summary>
    ''' なし = 0 is the default value of an unassigned field of this type.
    ''' </summary>
    Public Enum CSV_実績データ_利用者区分
        なし = 0
        居宅のみ = 1
        予防のみ = 2
    End Enum

    Public Enum Getサービス種類名称_オプション
        番号つき = 0
        番号なし = 1
        短縮名 = 2
        カレンダー表示名称 = 3
    End Enum

    Public Enum XXリスト表示
        リスト表示なし = 0
        利用者情報リスト = 1
        申込者リスト = 2
        入所判定リスト = 3
        職員情報リスト = 4
        事業所情報リスト = 5
        保険者情報リスト = 6
        保険外サービス情報リスト = 7
        福祉用具貸与リスト = 8
    End Enum

    ''' <summary>
    ''' 全体 = 0 selects no kana row. Values 1 to 10 follow the order of the kana rows from あ to わ.
    ''' </summary>
    Public Enum よみ
        全体 = 0
        あ行 = 1
        か行 = 2
        さ行 = 3
        た行 = 4
        な行 = 5
        は行 = 6
        ま行 = 7
        や行 = 8
        ら行 = 9
        わ行 = 10
    End Enum

    ''' <summary>
    ''' 初日かつ最終日の両方 = 3 equals 初日 Or 最終日 numerically (1 Or 2), and 0 is neither.
    ''' </summary>
    Public Enum オプション行_デフォルト値設定_日付は初日か最終日
        初日でも最終日でもない = 0
        初日 = 1
        最終日 = 2
        初日かつ最終日の両方 = 3
    End Enum

    Public Enum ケア記録分類番号
        未定義 = 0
        経過記録 = 1
        食事水分摂取記録 = 2
        バイタル記録 = 3
        排泄記録 = 4
        入浴記録 = 5
        出欠席記録 = 6
        機能訓練記録 = 7
        経口移行 = 8
        経口維持 = 9
        リハビリ記録 = 10
        モニタリング = 11
        連携記録 = 12
        服薬記録 = 13
    End Enum

    Public Enum サービスコード_時間帯
        通常 = 0
        夜朝 = 1
        深夜 = 2
    End Enum

    Public Enum サービスコード_訪問介護
        身体介護のみ = 0
        生活援助のみ = 1
        身体生活 = 2
        通院乗降 = 3
    End Enum

    ''' <summary>
    ''' Values are service-type codes, not positions: 認知通所 = 72 is declared between 16 and 17, and
    ''' 特定入所者介護 = 59 comes last. Declaration order and numeric order differ, and unlisted integers
    ''' in the gaps are not valid members.
    ''' </summary>
    Public Enum サービス種類
        非選択 = 0
        訪問介護 = 11
        訪問入浴 = 12
        訪問看護 = 13
        訪問リハ = 14
        通所介護 = 15
        通所リハ = 16
        認知通所 = 72
        福祉用具 = 17
        短期生活 = 21
        短期老健 = 22
        短期医療 = 23
        療養指導 = 31
        夜間訪問 = 71
        小規模多 = 73
        保険外 = 99
        特定入所者介護 = 59
    End Enum

    ''' <summary>
    ''' Describes how one date relates to a schedule's start and end times, from no overlap (0) to
    ''' an exact match (5).
    ''' </summary>
    Public Enum スケジューリング情報
        スケジュールは日付の範囲外 = 0
        スケジュール終了時間のみ日付に含まれる = 1
        スケジュール開始時間のみ日付に含まれる = 2
        スケジュール開始時間と終了時間の両方が含まれる = 3
        日付がスケジュールの中に含まれる = 4
        日付がスケジュールと完全に一致する = 5
    End Enum

    ''' <summary>
    ''' A value equals its monthly limit only for 1–4, 13, 14 and 30. 月6回限度 = 5 and 月7回限度 = 6 do
    ''' not, so the value cannot be used as the count. 一月につき = 31 and 日割 = 32 are not limits at all.
    ''' </summary>
    Public Enum スケジュール_算定単位
        一回または一日につき = 0
        月1回限度 = 1
        月2回限度 = 2
        月3回限度 = 3
        月4回限度 = 4
        月6回限度 = 5
        月7回限度 = 6
        月13回限度 = 13
        月14回限度 = 14
        月30回限度 = 30
        一月につき = 31
        日割 = 32
    End Enum

    Public Enum ソート_請求_基本
        画面表示用_時間順_短期系_用具_特地加算 = 0
        印刷用_事業所別_時間順_短期系_用具_特地加算 = 1
    End Enum

    ''' <summary>
    ''' 非初期化 = -1 marks that no tab is selected yet. The real tabs run without gaps from 0 to 123,
    ''' grouped by their menu prefix.
    ''' </summary>
    Public Enum タブシート_番号
        非初期化 = -1
        TOP = 0
        利用者情報_TOP = 1
        利用者情報_基本 = 2
        利用者情報_被保 = 3
        利用者情報_公費 = 4
        利用者情報_負担額 = 5
        利用者情報_認定調査 = 6
        利用者情報_注意事項 = 7
        利用者情報_お薬手帳 = 8
        利用者情報_一覧 = 9
        アセスメント_TOP = 10
        アセスメント_簡易 = 11
        アセスメント_ガイドライン = 12
        アセスメント_一覧 = 13
        アセスメント_包括的自立支援 = 14
        居宅サービス計画書_TOP = 15
        居宅サービス計画書_基本調査 = 16
        居宅サービス計画書_居宅計画書 = 17
        居宅サービス計画書_予防計画書 = 18
        居宅サービス計画書_サービス利用申込み = 19
        居宅サービス計画書_介護経過 = 20
        居宅サービス計画書_一覧 = 21
        提供サービス計画書_TOP = 22
        提供サービス計画書_訪問介護 = 23
        提供サービス計画書_訪問看護 = 24
        提供サービス計画書_療養指導 = 25
        提供サービス計画書_通所介護 = 26
        提供サービス計画書_経過記録 = 27
        提供サービス計画書_一覧 = 28
        月間スケジュール_TOP = 29
        月間スケジュール_プラン情報 = 30
        月間スケジュール_一覧 = 31
        日常業務_TOP = 32
        日常業務_デイスケジュール = 33
        日常業務_報告や連絡管理 = 34
        日常業務_業務日誌 = 35
        日常業務_提供_TOP = 36
        日常業務_提供_デイスケジュール = 37
        日常業務_提供_報告や連絡管理 = 38
        日常業務_提供_業務日誌 = 39
        日常業務_提供_付帯サービス設定 = 40
        日常業務_提供_担当者設定 = 41
        スケジュール実績_TOP = 42
        スケジュール実績_実績 = 43
        スケジュール実績_一覧 = 44
        スケジュール実績_推移グラフ = 45
        スケジュール実績_加算と表示 = 46
        請求_TOP = 47
        請求_包括支援_データ出力 = 48
        請求_国保連_データ出力 = 49
        請求_利用者請求 = 50
        請求_TMS_アップロード = 51
        請求_売掛入金管理 = 52
        請求_履歴一覧 = 53
        各種登録情報_TOP = 54
        各種登録情報_職員 = 55
        各種登録情報_保険者 = 56
        各種登録情報_サービス事業所 = 57
        各種登録情報_自社 = 58
        各種登録情報_初期値 = 59
        各種登録情報_保険外サービス = 60
        各種登録情報_部屋情報 = 61
        各種登録情報_その他情報 = 62
        維持管理_TOP = 63
        維持管理_ユーザログイン = 64
        維持管理_スマート伝送申込 = 65
        施設管理_TOP = 66
        施設管理_問合せ管理 = 67
        施設管理_申込み管理 = 68
        施設管理_面談報告 = 69
        施設管理_入所判定管理 = 70
        施設管理_空床管理 = 71
        施設管理_床部屋状況表示 = 72
        施設管理_事業所日報 = 73
        施設管理_送迎管理 = 74
        施設管理_預り金管理 = 75
        施設管理_一覧 = 76
        施設管理_R4 = 77
        予約管理_TOP = 78
        予約管理_個人予約設定 = 79
        予約管理_一覧 = 80
        施設サービス計画書_TOP = 81
        施設サービス計画書_通所 = 82
        施設サービス計画書_短期 = 83
        施設サービス計画書_施設 = 84
        施設サービス計画書_リハビリ計画 = 85
        施設サービス計画書_栄養計画 = 86
        施設サービス計画書_経過記録 = 87
        施設サービス計画書_療養指導 = 88
        施設サービス計画書_作成状況 = 89
        施設サービス計画書_アセスメント = 90
        施設予定管理_TOP = 91
        施設予定管理_月間個人予定 = 92
        施設予定管理_送迎 = 93
        施設予定管理_食事_入浴 = 94
        施設予定管理_リハビリ = 95
        施設予定管理_一覧表示 = 96
        施設日常業務_TOP = 97
        施設日常業務_デイスケジュール = 98
        施設日常業務_外出外泊管理 = 99
        施設日常業務_送迎 = 100
        施設日常業務_食事_入浴 = 101
        施設日常業務_バイタル = 102
        施設日常業務_排泄管理 = 103
        施設日常業務_リハビリ = 104
        施設日常業務_報告連絡 = 105
        施設日常業務_業務日誌 = 106
        施設日常業務_連絡票 = 107
        施設日常業務_改善管理 = 108
        施設実績管理_TOP = 109
        施設実績管理_月間個人予定 = 110
        施設実績管理_加減算設定 = 111
        施設実績管理_付帯サービス = 112
        施設実績管理_保険外サービス = 113
        施設実績管理_居住利用 = 114
        施設実績管理_統計管理 = 115
        施設実績管理_日別スケジュール設定 = 116
        施設実績管理_一覧表示 = 117
        日常業務_リスク改善管理 = 118
        施設日常業務_ケア記録 = 119
        施設日常業務_レポート一覧 = 120
        施設日常業務_食事予定 = 121
        施設日常業務_ケア情報 = 122
        お知らせ_TOP = 123
    End Enum

    ''' <summary>
    ''' As with the tab-sheet numbers, -1 means not yet selected, and the buttons are numbered 0 to
    ''' 21 with no gaps.
    ''' </summary>
    Public Enum タブボタン_番号
        非初期化 = -1
        TOP画面 = 0
        利用者情報 = 1
        アセスメント = 2
        居宅サービス計画 = 3
        月間スケジュール = 4
        日常業務 = 5
        スケジュール実績 = 6
        請求 = 7
        各種登録情報 = 8
        維持管理 = 9
        施設利用管理 = 10
        施設サービス計画 = 11
        施設予定管理 = 12
        施設日常業務 = 13
        施設実績管理 = 14
        入居状況管理 = 15
        予定管理 = 16
        実績管理 = 17
        健康管理 = 18
        フロント業務 = 19
        利用管理 = 20
        お知らせ = 21
    End Enum

    ''' <summary>
    ''' Paging commands: the first and last pairs jump to an end or move a page, and the middle pair
    ''' moves by one item.
    ''' </summary>
    Public Enum ページ_ボタン_値
        先頭へ = 0
        前頁へ = 1
        一つ前へ = 2
        一つ後へ = 3
        次頁へ = 4
        最終へ = 5
    End Enum

    Public Enum モニタリング記録区分
        実施記録 = 0
        評価記録 = 1
    End Enum

    Public Enum 一覧_ソート_Mode
        なし = 0
        利用者_被保険者番号 = 1
        利用者_申請区分 = 2
        利用者_被保険者証_有効期限 = 3
        利用者_住所 = 4
        居宅サービス計画_日付_居宅計画書 = 5
        居宅サービス計画_日付_予防計画書 = 6
        居宅サービス計画_日付_経過記録 = 7
        居宅サービス計画_日付_モニタリング = 8
        アセスメント_日付_簡易 = 9
        アセスメント_日付_ガイドライン = 10
        アセスメント_日付_基本調査票 = 11
        提供サービス計画_日付 = 12
        提供サービス報告_日付 = 13
        提供_経過記録_日付 = 14
    End Enum

    ''' <summary>
    ''' Get入所区分Text has a Case for each of these five values.
    ''' </summary>
    Public Enum 入所区分
        指定なし = 0
        入所Orショート = 1
        入所 = 2
        ショート = 3
        未入所 = 4
    End Enum

    Public Enum 別表_集計タイプ
        明細行_事業所サービスコード別 = 0
        合計行_事業所サービス種類別 = 1
        合計行_画面表示用_事業所サービス種類別 = 2
        合計行_他事業所別 = 3
    End Enum

    Public Enum 利用者請求書_行区分
        明細行 = 0
        合計行 = 1
    End Enum

    Public Enum 利用者請求書_見出し明細情報区分
        なし = 0
        見出し_ヘッダ = 1
        見出し_介護保険サービス = 2
        見出し_その他の費用 = 3
        見出し_タイプ3 = 4
        見出し_保険外サービス = 5
        明細_介護サービス = 6
        明細_支給限度基準超過分 = 7
        明細_付帯サービス = 8
        明細_保険外サービス = 9
        合計_特別療養費 = 10
        合計_特定治療 = 11
        明細_医療訪問看護サービス = 12
        TMS_様式第七_計画費 = 13
    End Enum

    Public Enum 印刷_ソート順
        なし = 0
        氏名順 = 1
        被保険者番号順 = 2
        包括支援センター優先_氏名順 = 3
        包括支援センター優先_被保険者番号順 = 4
        利用者請求書_お支払い方法順 = 5
        ケアマネ名順 = 6
    End Enum

    Public Enum 外泊や食事情報
        対象外の日付 = 0
        外泊なし = 1
        外泊あり = 2
        食事関連加算なし = 3
        療養食加算あり = 4
        経口移行加算あり = 5
        経口維持加算Ⅰあり = 6
        経口維持加算Ⅱあり = 7
    End Enum

    Public Enum 実績一覧画面
        利用者別一覧 = 0
        利用者_事業者別 = 1
        事業者_利用者別 = 2
    End Enum

    Public Enum 居住の種類
        なし = 0
        個室 = 1
        多床室 = 2
        ユニット型個室 = 3
        ユニット型準個室 = 4
    End Enum

    ''' <summary>
    ''' The numbering differs from 入所区分 (ショートステイ is 1 here, but ショート is 3 there), so do not cast
    ''' values between the two enums.
    ''' </summary>
    Public Enum 居住日数カウント時の部屋のタイプ
        入所またはショートステイ = 0
        ショートステイ = 1
        入所 = 2
    End Enum

    Public Enum 提供票_日付ボタン
        なし = 0
        新規 = 1
        削除 = 2
        吹き出し表示 = 3
    End Enum

    Public Enum 曜日
        平日 = 0
        土曜 = 1
        日曜 = 2
        祝日 = 3
    End Enum

    Public Enum 月展開の方向
        試算から予定 = 0
        予定から実績 = 1
        実績から予定 = 2
    End Enum

    Public Enum 服薬情報_実績種別
        未実施 = 0
        投薬 = 1
        投薬中止 = 2
        オフライン時投薬 = 3
        オフライン時中止 = 4
    End Enum

    ''' <summary>
    ''' 様式第一_最終列 = 6 lies one past the last data column (0–5), so it equals the column count.
    ''' </summary>
    Public Enum 様式第一_列
        件数 = 0
        単位数 = 1
        費用合計 = 2
        保険請求額 = 3
        公費請求額 = 4
        利用者負担額 = 5
        様式第一_最終列 = 6
    End Enum

    ''' <summary>
    ''' 様式第一_最終行 = 24 lies one past the last data row (0–23), so it equals the row count. The 公費
    ''' rows are grouped by the number embedded in each name, not in numeric order.
    ''' </summary>
    Public Enum 様式第一_行
        保険請求_サービス提供 = 0
        保険請求_居宅介護支援 = 1
        保険請求_合計 = 2
        公費請求_12_生保_サービス提供 = 3
        公費請求_12_生保_居宅介護支援 = 4
        公費請求_10_感染症37条の2 = 5
        公費請求_11_結核35条 = 6
        公費請求_21_障自_通院医療 = 7
        公費請求_15_障自_更生医療 = 8
        公費請求_19_原爆_一般 = 9
        公費請求_51_特定疾患 = 10
        公費請求_57_障害者経過措置 = 11
        公費請求_81_被爆者助成 = 12
        公費請求_86_被爆体験者 = 13
        公費請求_87_有機ヒ素 = 14
        公費請求_88_水俣病 = 15
        公費請求_66_石綿 = 16
        公費請求_58_障害者全額免除 = 17
        公費請求_25_中国残留邦人など = 18
        公費請求_合計 = 19
        特定入所者_保険請求_サービス提供 = 20
        特定入所者_保険請求_合計 = 21
        特定入所者_公費請求_12_生保_サービス提供 = 22
        特定入所者_公費請求_合計 = 23
        様式第一_最終行 = 24
    End Enum

    Public Enum 様式第二_明細_列
        サービスコード名称 = 0
        サービス種類コード = 1
        サービスコード = 2
        単位数 = 3
        回数または日数 = 4
        サービス単位数 = 5
        公費1回数または日数 = 6
        公費2回数または日数 = 7
        公費3回数または日数 = 8
        公費1対象サービス単位数 = 9
        公費2対象サービス単位数 = 10
        公費3対象サービス単位数 = 11
        摘要 = 12
    End Enum

    ''' <summary>
    ''' Both bounds are inclusive row indexes, giving 36 detail rows (0 to 35).
    ''' </summary>
    Public Enum 様式第二_明細_行
        明細先頭行 = 0
        明細最終行 = 35
    End Enum

    Public Enum 様式第二_社会福祉法人_列
        サービス種類 = 0
        サービス種類名称 = 1
        軽減率 = 2
        利用者負担の総額 = 3
        軽減額 = 4
        軽減後利用者負担額 = 5
        備考 = 6
    End Enum

    ''' <summary>
    ''' Inclusive bounds give 5 summary rows (0 to 4).
    ''' </summary>
    Public Enum 様式第二_社会福祉法人_行
        集計先頭行 = 0
        集計最終行 = 4
    End Enum

    Public Enum 様式第二_集計_列
        サービス種類コード = 0
        サービス種類名称 = 1
        サービス実日数 = 2
        計画単位数 = 3
        限度額管理対象単位数 = 4
        限度額管理対象外単位数 = 5
        保険単位数合計 = 6
        単位数単価 = 7
        保険請求額 = 8
        利用者負担額 = 9
        公費1単位数 = 10
        公費1請求額 = 11
        公費1本人負担額 = 12
        公費2単位数 = 13
        公費2請求額 = 14
        公費2本人負担額 = 15
        公費3単位数 = 16
        公費3請求額 = 17
        公費3本人負担額 = 18
    End Enum

    ''' <summary>
    ''' Inclusive bounds give 12 summary rows (0 to 11).
    ''' </summary>
    Public Enum 様式第二_集計_行
        集計先頭行 = 0
        集計最終行 = 11
    End Enum

    Public Enum 様式第十一_列
        サービス事業者の事業所名 = 0
        事業所番号 = 1
        サービス識別 = 2
        サービス種類名 = 3
        サービス種類コード = 4
        給付計画単位数 = 5
    End Enum

    ''' <summary>
    ''' Detail rows fill 0 to 19 (20 rows), and the total row sits directly after them at 20.
    ''' </summary>
    Public Enum 様式第十一_行
        明細先頭行 = 0
        明細最終行 = 19
        合計 = 20
    End Enum

    Public Enum 画面PageNo_バイタル
        一覧設定画面 = 0
        利用者別設定画面 = 1
    End Enum

    ''' <summary>
    ''' Page indexes of the residence-usage screen. The 日単位 pages cover both per-user and all-user
    ''' entry and both daily and monthly lists.
    ''' </summary>
    Public Enum 画面PageNo_利用管理_居住利用
        月単位設定画面 = 0
        日単位_随時_全利用者画面 = 1
        日単位_随時_個人別画面 = 2
        日単位_随時_日毎一覧 = 3
        日単位_随時_月毎一覧 = 4
    End Enum

    Public Enum 画面PageNo_施設利用管理_預り金管理
        預り金台帳画面 = 0
        金融機関情報画面 = 1
    End Enum

    Public Enum 画面PageNo_日常業務_TOP画面
        連絡メール_受信画面 = 0
        連絡メール_送信画面 = 1
        機能説明画面 = 2
    End Enum

    Public Enum 画面PageNo_日常業務_報告連絡画面
        報告連絡画面 = 0
        苦情処理画面 = 1
        ヒヤリハット画面 = 2
    End Enum

    Public Enum 画面PageNo_登録情報_その他情報
        ViNurse病棟画面 = 0
        職員グループ情報画面 = 1
        祝祭日情報画面 = 2
        福祉用具貸与情報画面 = 3
        約束食事箋画面 = 4
        食種画面 = 5
        食事課金画面 = 6
    End Enum

    Public Enum 画面PageNo_登録情報_保険外サービス
        提供モード画面 = 0
        居住モード画面 = 1
    End Enum

    Public Enum 画面PageNo_食事水分摂取
        一覧設定画面 = 0
        利用者別設定画面 = 1
    End Enum

    Public Enum 画面_請求関連
        包括支援請求または国保連請求 = 0
        利用者請求書 = 1
    End Enum

    ''' <summary>
    ''' A separate value set from the string codes in 居住サービス_設定画面ID, and the two do not line up: 5
    ''' here is 看護記録書Ⅱ, while "5" there is POS連携バッチ.
    ''' </summary>
    Public Enum 設定画面ID
        未定義 = 0
        一覧設定 = 1
        利用者別設定 = 2
        ケア記録 = 3
        モバイル入力 = 4
        看護記録書Ⅱ = 5
        ケアレポねっと = 6
        デイ日別設定 = 7
        レポート = 8
    End Enum

    ''' <summary>
    ''' エラー_なし = 0 means no error, and every other value names a single check that failed.
    ''' </summary>
    Public Enum 請求_利用者JOB_定義
        エラー_なし = 0
        エラー_実績データ_なし = 1
        エラー_実績が請求対象外 = 2
        エラー_実績が暫定 = 3
        エラー_実績単位数が０ = 4
        エラー_担当者が存在しない = 5
        エラー_担当者の専門員番号なし = 6
        エラー_削除された利用者 = 7
        エラー_無効 = 8
        エラー_性別 = 9
        エラー_生年月日 = 10
        エラー_終了理由_未設定 = 11
        エラー_被保_なし = 12
        エラー_被保険者証_申請区分 = 13
        エラー_被保険者証_償還払い = 14
        エラー_被保険者証_保険者が存在しない = 15
        エラー_被保険者証_被保番号_なし = 16
        エラー_被保険者証_支援事業所が存在しない = 17
        エラー_被保険者証_包括支援センターが存在しない = 18
        エラー_入所前の状況が未設定 = 19
        エラー_生保単独利用者で公費が未設定 = 20
        エラー_特定入所者サービス費 = 21
        エラー_様式第一 = 22
        エラー_様式第二 = 23
        エラー_様式第二の二 = 24
        エラー_様式第三 = 25
        エラー_様式第三の二 = 26
        エラー_様式第四 = 27
        エラー_様式第四の二 = 28
        エラー_様式第六 = 29
        エラー_様式第六の二 = 30
        エラー_様式第六の三 = 31
        エラー_様式第六の四 = 32
        エラー_様式第六の五 = 33
        エラー_様式第六の六 = 34
        エラー_様式第六の七 = 35
        エラー_様式第七 = 36
        エラー_様式第八 = 37
        エラー_様式第九 = 38
        エラー_様式第十一 = 39
        エラー_区分支給限度額が基準より低い = 40
        エラー_同時算定不可 = 41
    End Enum

    ''' <summary>
    ''' Follows the same convention: 0 means no error, and each nonzero value names a single failed
    ''' check.
    ''' </summary>
    Public Enum 請求_基本_エラーコード
        エラー_なし = 0
        エラー_要介護度 = 1
        エラー_事業所未指定 = 2
        エラー_サービス開始_日時 = 3
        エラー_サービス終了_日時 = 4
        エラー_サービスコード = 5
        エラー_サービス名称取得不可 = 6
        エラー_サービス単位数取得不可 = 7
        エラー_訪問介護_サービス区分 = 8
        エラー_訪問介護_特定事業所加算 = 9
        エラー_訪問看護_資格者区分 = 10
        エラー_福祉用具_貸与品の種類 = 11
        エラー_福祉用具_貸与品の価格 = 12
        エラー_福祉用具_連番 = 13
        エラー_短期系_居住の種類 = 14
        エラー_短期系_機能訓練 = 15
        エラー_短期系_緊急短期入所ネットワーク = 16
        エラー_短期系_栄養管理の評価 = 17
        エラー_短期系_療養食 = 18
        エラー_短期系_送迎 = 19
        エラー_短期系_30日超過 = 20
        エラー_短期系_夜間看護体制 = 21
        エラー_短期系_在宅中重度者受入 = 22
        エラー_短期系_翌月継続 = 23
        エラー_短期系_食事_朝 = 24
        エラー_短期系_食事_昼 = 25
        エラー_短期系_食事_夜 = 26
        エラー_短期系_リハビリ強化 = 27
        エラー_短期系_個別リハビリ = 28
        エラー_短期系_認知症ケア = 29
        エラー_短期系_夜勤勤務条件基準外 = 30
        エラー_短期系_医療連携体制加算 = 31
        エラー_職員欠員または定員超過 = 32
        エラー_予防訪問_訪問介護費区分と要介護度の関連 = 33
        エラー_予防通所_アクティビティ加算 = 34
        エラー_予防通所_運動器機能向上加算 = 35
        エラー_予防通所_栄養改善加算 = 36
        エラー_予防通所_口腔機能向上加算 = 37
        エラー_予防通所_事業所評価加算 = 38
        エラー_夜間訪問_訪問介護費区分 = 39
        エラー_小規模多_サービス種別 = 40
        エラー_保険外サービス事業所 = 41
    End Enum

    ''' <summary>
    ''' 食費 = 0 takes the slot that 居住の種類 uses for なし. Values 2 to 4 carry the same names as in
    ''' 居住の種類, while 1 is 従来型個室 here and 個室 there.
    ''' </summary>
    Public Enum 負担限度額_適用対象
        食費 = 0
        従来型個室 = 1
        多床室 = 2
        ユニット型個室 = 3
        ユニット型準個室 = 4
    End Enum

End Class
