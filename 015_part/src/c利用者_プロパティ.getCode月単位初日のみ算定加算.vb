' Declares, in one part of the partial class c利用者_プロパティ, a delegate type that maps an Integer to a
' String, along with a set of enums used as coded choices. There are no methods or fields here, so
' there is no shared state and no call order to keep. Most choice enums reserve 0 for 不明 and 1 for
' なし, so a new variable, which defaults to 0, reads as 不明 rather than なし.
Imports FCLib

Partial Public Class c利用者_プロパティ

    ''' <summary>
    ''' Any function that takes one Integer and returns a String fits this type, and the caller
    ''' decides the mapping.
    ''' </summary>
    Public Delegate Function getCode月単位初日のみ算定加算(v As Integer) As String

    ''' <summary>
    ''' Unnumbered members count on from the value before them, and some values repeat: ターミナルケア加算
    ''' and 看取り介護加算 are both 42, 退所後訪問指導加算 and 退所後訪問相談援助加算 are both 48, and 退所時相談援助加算 and the three
    ''' members after it are all 49. Members that share a value compare equal, so they cannot be
    ''' told apart once stored as a number.
    ''' </summary>
    Public Enum enum加減算名称

        夜間勤務条件減算 = 0   'R2以降サービスコード登録により不要に？
        減算区分 = 1           'R3.4攻略により、不要に？
        夜勤職員配置加算 = 2
        ユニットケア体制未整備減算
        栄養マネジメント加算 = 4
        療養体制維持特別加算Ⅰ
        サービス提供体制加算
        身体拘束廃止未実施減算 'R6.3.31廃止
        在宅復帰支援機能加算
        口腔衛生管理体制加算  'R3.4攻略により、不要に
        短期集中リハビリ加算
        認知症短期集中リハビリ加算
        所定疾患施設療養費 = 12
        重度療養管理加算 = 13
        個別リハビリ加算 = 14
        若年性認知症受入加算 = 15
        認知症専門ケア加算 = 16
        認知症ケア加算 = 17
        認知症情報提供加算 = 18
        療養食加算
        経口移行加算
        経口維持加算
        初期加算
        送迎加算
        個別機能訓練加算
        機能訓練体制加算
        在宅中重度者受入加算
        準ユニットケア加算
        日常生活継続支援加算
        看護体制加算Ⅰ
        看護体制加算Ⅱ
        常勤医師配置加算
        精神科医療養指導加算
        障害者生活支援体制加算
        小規模拠点集合施設加算
        医療機関連携加算
        夜間看護体制加算
        医療連携体制加算
        夜間支援体制加算
        介護職員処遇改善加算
        緊急短期入所受入加算
        緊急時治療管理
        ターミナルケア加算   'R3.4以降消滅
        看取り介護加算 = 42    '（R3.4～）
        口腔衛生管理加算
        認知症緊急対応加算
        入所前後訪問指導加算
        在宅復帰在宅療養支援機能加算
        退所前訪問指導加算
        退所後訪問指導加算
        退所後訪問相談援助加算 = 48
        退所時相談援助加算
        退居時相談援助加算 = 49 'R4.4運用削除
        予退居時相談援助加算 = 49 'R4.4運用削除
        退所時指導加算 = 49
        退所時情報提供加算
        地域連携診療計画情報提供加算
        退所前連携加算
        老人訪問看護指示加算
        在宅入所相互利用加算   'R6.4運用削除
        医療連携強化加算           'R3.4運用変更により不要に？
        長期利用減算           'R3.4運用変更により不要に？
        看護体制加算Ⅰ又はⅢ
        看護体制加算Ⅱ又はⅣ
        生活相談員配置等加算
        入居継続支援加算
        療養体制維持特別加算Ⅱ
        生活機能向上連携加算
        低栄養リスク改善加算
        排せつ支援加算
        共生型サービス
        ''' <summary>
        ''' This is 66, counting on from 共生型サービス at 65. Adding or removing any unnumbered member
        ''' above it shifts this value and every later one, which breaks stored numbers.
        ''' </summary>
        my
        療養環境減算１
        療養環境減算２
        重度認知症疾患療養体制加算    'R6.4運用開始
        移行定着支援加算    'R6.4運用開始
        夜間勤務等看護加算    'R6.6運用開始
        ' The room-booking bubble reads these two with 初期加算 (the add-ons that take 初期加算_開始日).
        新規入所
        新規開始加算

    End Enum


    Public Enum enum在宅復帰支援機能加算
        不明 = 0
        なし = 1
        Ⅰ = 2
        Ⅱ = 3
    End Enum


    ''' <summary>
    ''' なし is 0, so an unset value means no reason applies.
    ''' </summary>
    Public Enum enum多床室の摘要理由
        なし = 0
        '多床室入所（施）                                '【加減】多床室入所（施）
        多床室入所 = 1                                '【加減】多床室入所（施）
        '経過措置入所（施）                              '【加減】経過措置入所（施）
        制度改正前による経過措置 = 2                     '【加減】経過措置入所（施）
        '感染症対策による入所（施）                      '【加減】感染症対策による入所（施）
        感染症による個室への入所 = 3                     '【加減】感染症対策による入所（施）
        '療養室の床面積が基準を満たさない（施）          '【加減】療養室の床面積が基準を満たさない（施）
        居住面積が一定以下 = 4                           '【加減】療養室の床面積が基準を満たさない（施）
        '精神科個室経過措置（施）                        '【加減】精神科個室経過措置
        精神症状による個室への入所 = 5                   '【加減】精神科個室経過措置
    End Enum

    ''' <summary>
    ''' Values 4 and 6 are unused and 加算Ⅲ sits above 加算Ⅳ, so compare these members by name, not by
    ''' numeric order.
    ''' </summary>
    Public Enum enum夜間勤務等看護加算
        不明 = 0
        なし = 1
        ''' <summary>現在は算定誤り。使えません。</summary>
        加算Ⅰ = 2
        ''' <summary>現在は算定誤り。使えません。</summary>
        加算Ⅱ = 3

        <Obsolete("R5.3誤り")> 加算Ⅲ = 7
        <Obsolete("R5.3誤り")> 加算Ⅳ = 5
    End Enum

    Public Enum enum実績スケジュールの種類
        なし = 0
        短期 = 1
        入所 = 2
    End Enum

    ''' <summary>
    ''' 通所サービス利用 is -1, which keeps it apart from both the 0 default 不明 and the room types numbered
    ''' 1 to 5.
    ''' </summary>
    Public Enum enum居住の種類
        通所サービス利用 = -1
        不明 = 0
        従来型個室 = 1
        多床室 = 2
        ユニット型個室 = 3
        ユニット型個室的多床室 = 4
        相部屋 = 5 '非表示
    End Enum

    ''' <summary>
    ''' No member is 0, so a default value matches neither 末日 nor 月初.
    ''' </summary>
    Public Enum enum日付
        末日 = -1
        月初 = 1
    End Enum

    Public Enum enum短期集中リハ_加算
        不明 = 0
        なし = 1
        '【加算】短期集中リハビリテーション実施加算のイ（施）
        短期集中リハ_1ヶ月以内 = 2
        '【加算】短期集中リハビリテーション実施加算のニ（施）
        短期集中リハ_3ヶ月以内 = 3
    End Enum


    Public Enum enum経口維持加算
        不明 = 0
        なし = 1
        '【加算】経口維持加算Ⅰ（施）
        経口維持Ⅰ = 2
        '【加算】経口維持加算Ⅱ（施）
        経口維持Ⅱ = 3
    End Enum

    Public Enum enum職員欠員または定員超過
        不明 = 0
        なし = 1
        職員欠員 = 2
        定員超過 = 3
    End Enum

    ''' <summary>
    ''' 1.無: Jなし
    ''' 2.ユニット型個室的多床室（特例）:Jユニット型個室的多床室
    ''' 3.認知症専門ケアⅠ: J認知症専門ケア加算（単位数:Ⅰ)
    ''' 4.認知症専門ケアⅡ: J認知症専門ケア加算（単位数:Ⅱ)
    ''' </summary>
    <Obsolete("R3.4")>
    Public Enum enum認知症専門ケア加算
        不明 = 0
        なし = 1
        Ⅰ = 2
        Ⅱ = 3
    End Enum

    ''' <summary>
    ''' 転室対象者の部屋詳細
    ''' </summary>
    Public Enum enum転室対象者部屋詳細
        名前 = 0
        棟名 = 1
        フロア = 2
        部屋 = 3
        コード = 4
        更新キー = 5
    End Enum

    Public Enum enum送迎加算
        不明 = 0
        なし = 1
        送迎 = 2
        迎えのみ = 3
        送りのみ = 4
    End Enum

    ''' <summary>
    ''' Every member above なし is marked Obsolete, which leaves 不明 and なし as the only members usable
    ''' without a warning.
    ''' </summary>
    Public Enum enumターミナルケア加算
        不明 = 0
        なし = 1
        <Obsolete("R3年度以降看取り介護加算へ")> 加算1 = 2
        <Obsolete("R3年度以降看取り介護加算へ")> 加算2 = 3
        <Obsolete("R7.3なし")> 加算3 = 4 'R3.4削除

    End Enum

    Public Enum enum重度認知症疾患療養体制加算
        不明 = 0
        なし = 1
        加算Ⅰ = 2
        加算Ⅱ = 3
    End Enum

End Class
