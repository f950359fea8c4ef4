' Holds one row for the list screens, carrying cached resident, insurance-card and office objects
' plus display and key fields for several screens: care plans, billing, facility waiting lists,
' meal and vital records, and residence charges. Rows sort through CompareTo, which compares by
' the one key chosen in the shared 一覧_ソート_mode. That field must be set before a sort and applies
' to every instance at once. Read-only properties report unfilled waiting-list scoring inputs for
' each regional scheme and total a row's residence charges.
Imports FCLib

Public Class c一覧表示_データクラス
    Implements IComparable
    Public 行Index As Integer
    ''' <summary>
    ''' CompareTo reads jusyo from this object in 住所 mode, so in that mode it must be set on every
    ''' row being sorted.
    ''' </summary>
    Public 利用者キャッシュデータ As cCashRiyosya
    Public 被保険者証データ As cCashHokensyo
    Public 事業所キャッシュデータ As cCashJigyosyo
    Public Is請求履歴 As Boolean

    ''' <summary>
    ''' These string fields start as "" rather than Nothing, so string comparisons and the "" &amp;
    ''' prefix in ToString work on a freshly built row.
    ''' </summary>
    Public よみ As String = ""
    Public 担当者 As String = ""
    Public 基準年月 As String = ""
    Public 事業所 As String = ""
    Public 要介護度 As String = ""
    Public 申請区分 As String = ""
    Public 請求先 As String = ""
    Public Chk有効 As Boolean = False
    Public Chk予防 As Boolean = False
    Public Dis利用者名 As String = ""
    Public Dis被保険者番号 As String = ""
    Public Dis申請区分 As String = ""
    Public Dis要介護度 As String = ""
    Public Dis負担割合 As String = ""
    Public Dis被保険者証有効期限 As String = ""
    Public Dis担当者名 As String = ""
    ''' <summary>
    ''' Each Dis…No / Dis…Date pair starts at 0 and the default Date; CompareTo sorts on the Date
    ''' half of these pairs.
    ''' </summary>
    Public Dis基本調査票No As Integer = 0
    ''' <summary>
    ''' New Date is the Date default value (0001/01/01 00:00). CompareTo's date branch runs it
    ''' through mAdo.isNullDate to choose the 1900/1/1 substitute.
    ''' </summary>
    Public Dis基本調査票Date As Date = New Date
    Public Dis担当者会議No As Integer = 0
    Public Dis担当者会議Date As Date = New Date
    Public Dis居宅サービス計画No As Integer = 0
    Public Dis居宅サービス計画Date As Date = New Date
    Public Dis予防サービス計画No As Integer = 0
    Public Dis予防サービス計画Date As Date = New Date
    Public DisモニタリングNo As Integer = 0
    Public DisモニタリングDate As Date = New Date
    Public Dis経過記録No As Integer = 0
    Public Dis経過記録Date As Date = New Date
    Public Dis簡易アセスメントNo As Integer = 0
    Public Dis簡易アセスメントDate As Date = New Date
    Public DisガイドラインNo As Integer = 0
    Public DisガイドラインDate As Date = New Date
    Public Dis提供サービス計画No As Integer = 0
    Public Dis提供サービス計画Date As Date = New Date
    Public Dis提供サービス報告Date As Date = New Date
    Public Dis提供_経過記録No As Integer = 0
    Public Dis提供_経過記録Date As Date = New Date

    ''' <summary>
    ''' Shared, so one sort mode applies to every instance. Changing it between sorts changes the
    ''' order of every list sorted afterwards.
    ''' </summary>
    Public Shared 一覧_ソート_mode As en.一覧_ソート_Mode
    Public ソート用_キー_補助情報 As String
    'ソート用_キー_補助情報に設定するキーの例
    '表示用_利用者_入居中、入居者不在
    Public 表示用_利用者_入居中 As Boolean
    Public 表示用_利用者_入居者不在 As Boolean
    Public 表示用_申請区分 As String

    Public 表示用_FK_支援事業所 As String ' 支援計画画面で使用
    Public 一覧表示用_担当者ID As String

    Public 表示用_プラン状態 As String
    Public 表示用_週月スケジュール_最新更新日 As Date
    Public 表示用_確定日時 As Date

    Public 表示用_計画単位数 As Integer
    Public 表示用_利用単位数 As Integer
    Public 表示用_給付単位数 As Integer
    Public 表示用_自費単位数 As Integer
    Public 表示用_備考 As String
    Public 表示用_Is試算データあり As Boolean
    Public 表示用_更新日時 As Date
    Public 表示用_初回加算 As String
    Public 表示用_運営減算 As String

    '請求情報_一覧表示用 画面 で使用
    Public 表示用_保険負担額 As Integer
    Public 表示用_公費負担額 As Integer
    Public 表示用_利用者負担額 As Integer
    Public 表示用_実施チェック As Boolean
    Public 表示用_事業所番号 As String
    Public 表示用_事業所名 As String
    Public 表示用_サービス種類 As String

    Public 表示用_自費優先 As Integer
    Public 表示用_請求対象外 As Boolean

    '請求一覧_実績、請求
    Public 内部キー_FK_利用者 As String
    Public 内部キー_FK_事業者 As String
    Public 内部キー_実績単位数TBL_更新キー As String
    Public 内部キー_請求履歴TBL_更新キー As String

    Public 表示用_請求計算完了日時 As Date
    Public 表示用_請求対象年月 As Date
    Public 表示用_請求先 As String
    Public 表示用_請求事業所番号 As String
    Public 表示用_請求該当者数 As Integer
    Public 表示用_請求内容 As String
    Public 表示用_請求出力先 As String
    Public 表示用_請求メモ As String

    Public 表示用_サービス日 As Date
    Public 表示用_サービス開始_終了時間 As String

    Public 表示用_サービス名称 As String
    Public 表示用_サービス種類数 As Integer
    Public 表示用_利用者件数 As Integer
    Public 表示用_利用回数 As Integer

    Public 表示用_付帯サービス限定_被保険者番号 As String

    Public 表示用_付帯サービス_行ごとの合計件数 As Integer
    Public 表示用_付帯サービス_行ごとの合計金額 As Integer

    Public 付帯_サービス_保険外コード As String()
    Public 付帯_サービス_保険外件数 As Integer()

    Public 内部キー_更新キー As String
    Public 施設利用_FK_利用者 As String    ''利用者を登録した場合の 利用者情報TBL との紐づけ用
    Public 施設利用_申込み番号 As Integer
    Public 施設利用_通所系サービス As Boolean
    Public 施設利用_短期系サービス As Boolean
    Public 施設利用_施設系サービス As Boolean
    Public 施設利用_受付日付 As Date
    Public 施設利用_受付時間 As Date
    Public 施設利用_受付担当 As String
    Public 施設利用_利用者名 As String
    Public 施設利用_申込者名 As String
    Public 施設利用_本人との関係 As String
    Public 施設利用_申込み状態 As String
    Public 施設利用_申込み状態_その他 As String
    Public 施設利用_予定日 As Date
    Public 施設利用_利用希望時期_区分 As String
    Public 施設利用_利用希望時期_期日 As String
    Public 施設利用_利用希望時期_その他 As String
    Public 施設利用_要介護度 As String
    Public 施設利用_申込み区分 As String
    Public 施設利用_申込日 As Date
    Public 施設利用_面談日付 As Date
    Public 施設利用_面談時間 As Date
    Public 施設利用_面談場所 As String
    Public 施設利用_面談担当者 As String
    Public 施設利用_判定会予定日 As Date
    Public 施設利用_判定会時刻 As Date
    Public 施設利用_性別 As String
    Public 施設利用_希望する部屋 As String
    Public 施設利用_認知症度 As String
    Public 施設利用_入所予定日 As Date
    Public 施設利用_待機者優先_更新キー As String
    Public 施設利用_待機者優先_評価基準点数 As Integer  ''ヘッダーを挿入するフラグとして使う
    '  '千葉県市川市準拠''
    Public 施設利用_待機者優先_千葉県市川市準拠_点数データ_介護度 As String  ''健康状態
    Public 施設利用_待機者優先_千葉県市川市準拠_点数データ_不適応行動 As String
    Public 施設利用_待機者優先_千葉県市川市準拠_点数データ_利用率 As String
    Public 施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の年齢 As String
    Public 施設利用_待機者優先_千葉県市川市準拠_点数データ_介護負担 As String
    Public 施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の障害_疾病 As String
    Public 施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の就労 As String
    Public 施設利用_待機者優先_千葉県市川市準拠_点数データ_育児_家族の病気 As String
    Public 施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の意欲 As String
    Public 施設利用_待機者優先_千葉県市川市準拠_点数データ_同居家族の補助 As String
    Public 施設利用_待機者優先_千葉県市川市準拠_点数データ_別居家族の補助 As String
    Public 施設利用_待機者優先_千葉県市川市準拠_点数データ_近隣者の協力 As String   '◇ 元 施設利用_待機者優先_千葉県市川市準拠_点数データ_その他介護者の協力'
    '  '愛媛県新居浜市準拠''
    Public 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_第一次判定_点数合計 As Integer
    Public 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_第二次判定_点数合計 As Integer

    Public 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護度 As String
    Public 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の有無 As String
    Public 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の状況_有無 As String
    Public 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の状況_介護者氏名 As String
    Public 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の状況_続柄 As String
    Public 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の状況1 As String
    Public 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の状況2 As String
    Public 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_日常生活自立度 As String
    Public 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_問題行動の程度 As String
    Public 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_家族等の介護能力 As String
    Public 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_生活の場所 As String
    '  '神奈川県準拠''
    Public 施設利用_待機者優先_神奈川県準拠_点数データ_介護度 As String
    Public 施設利用_待機者優先_神奈川県準拠_点数データ_介護者の状況 As String     '3:介護者あり・同居  2:介護者あり・非同居  1:介護者なし
    Public 施設利用_待機者優先_神奈川県準拠_点数データ_独居 As String  '1:はい
    Public 施設利用_待機者優先_神奈川県準拠_点数データ_入所待機期間 As String
    Public 施設利用_待機者優先_神奈川県準拠_点数データ_自由項目1 As String         '変更可能な項目
    Public 施設利用_待機者優先_神奈川県準拠_点数データ_自由項目1_点数 As Integer   '変更可能な項目
    Public 施設利用_待機者優先_神奈川県準拠_点数データ_自由項目2 As String         '変更可能な項目
    Public 施設利用_待機者優先_神奈川県準拠_点数データ_自由項目2_点数 As Integer   '変更可能な項目
    Public 施設利用_待機者優先_神奈川県準拠_点数データ_自由項目3 As String         '変更可能な項目
    Public 施設利用_待機者優先_神奈川県準拠_点数データ_自由項目3_点数 As Integer   '変更可能な項目
    Public 施設利用_待機者優先_神奈川県準拠_点数データ_備考 As String

    '◆食事管理_登録状況一覧_1ヶ月単位
    Public 食事管理情報_登録状況一覧用_データ As cデータ_食事管理情報
    Public 食事管理情報_Is施設に在所していない As Boolean   '在所していない場合は、白く塗る事に使用
    Public 食事管理情報_対象年月日 As Date     '検索年月日の 日付の値として、各日付が入る
    Public 食事管理情報_基準年月_初日 As Date  '基準として使用

    '選択されている利用者様のサービス情報として読み込んだ値を使う事にしました。
    Public 食事管理情報_利用サービス As String

    '区分（在所・外泊）
    Public 食事管理情報_区分_朝 As String
    Public 食事管理情報_区分_理由_朝 As String
    Public 食事管理情報_区分_昼 As String
    Public 食事管理情報_区分_理由_昼 As String
    Public 食事管理情報_区分_夕 As String
    Public 食事管理情報_区分_理由_夕 As String

    '食種区分（普通食・流動食）
    Public 食事管理情報_食種区分_朝 As String
    Public 食事管理情報_食種区分_昼 As String
    Public 食事管理情報_食種区分_夕 As String
    Public 食事管理情報_食種区分_療養食_朝 As String
    Public 食事管理情報_食種区分_療養食_昼 As String
    Public 食事管理情報_食種区分_療養食_夕 As String
    '主食区分
    Public 食事管理情報_主食区分_朝 As String
    Public 食事管理情報_主食区分_昼 As String
    Public 食事管理情報_主食区分_夕 As String
    Public 食事管理情報_副食形態_朝 As String
    Public 食事管理情報_副食形態_昼 As String
    Public 食事管理情報_副食形態_夕 As String

    ''請求、検索、食事箋等に使用（APのレスポンス高速化）
    Public 食事管理情報_施設入所区分 As String
    Public 食事管理情報_建物区分 As String
    '2015年4月追加
    Public 食事管理情報_食数_普通食_朝 As Integer
    Public 食事管理情報_食数_流動食_朝 As Integer
    Public 食事管理情報_食数_療養食_朝 As Integer
    Public 食事管理情報_食数_その他_朝 As Integer
    Public 食事管理情報_食数_食止め_朝 As Integer

    Public 食事管理情報_食数_普通食_amおやつ As Integer
    Public 食事管理情報_食数_その他_amおやつ As Integer
    Public 食事管理情報_食数_食止め_amおやつ As Integer

    Public 食事管理情報_食数_普通食_昼 As Integer
    Public 食事管理情報_食数_流動食_昼 As Integer
    Public 食事管理情報_食数_療養食_昼 As Integer
    Public 食事管理情報_食数_その他_昼 As Integer
    Public 食事管理情報_食数_食止め_昼 As Integer

    Public 食事管理情報_食数_普通食_pmおやつ As Integer
    Public 食事管理情報_食数_その他_pmおやつ As Integer
    Public 食事管理情報_食数_食止め_pmおやつ As Integer

    Public 食事管理情報_食数_普通食_夕 As Integer
    Public 食事管理情報_食数_流動食_夕 As Integer
    Public 食事管理情報_食数_療養食_夕 As Integer
    Public 食事管理情報_食数_その他_夕 As Integer
    Public 食事管理情報_食数_食止め_夕 As Integer

    Public 食事管理情報_開始年月日 As Date

    Public 食事管理情報_約束食事箋名_朝 As String
    Public 食事管理情報_約束食事箋名_朝_Is療養食 As Boolean
    Public 食事管理情報_約束食事箋名_昼 As String
    Public 食事管理情報_約束食事箋名_昼_Is療養食 As Boolean
    Public 食事管理情報_約束食事箋名_夕 As String
    Public 食事管理情報_約束食事箋名_夕_Is療養食 As Boolean

    Public 日常業務_食事摂取_Is食止め As Boolean   'cFormD_Dataの値を参照
    Public 日常業務_食事摂取_Is食事箋または連絡票の退所による食止め As Boolean   'cFormD_Dataの値を参照
    Public 日常業務_食事摂取_食止め_理由 As String  'cFormD_Dataの値を参照

    Public 日常業務_食事摂取_対象年月日 As Date

    Public 日常業務_食事摂取_食事またはおやつ As String '空欄の場合、食事と判定
    Public 日常業務_食事摂取_主食 As String
    Public 日常業務_食事摂取_副食 As String
    Public 日常業務_食事摂取_汁物 As String
    Public 日常業務_食事摂取_お茶類 As String
    Public 日常業務_食事摂取_おやつ As String
    Public 日常業務_食事摂取_飲み物 As String
    Public 日常業務_食事摂取_その他水分摂取 As String
    Public 日常業務_食事摂取_メモ As String
    Public 日常業務_食事摂取_備考 As String
    Public 日常業務_食事摂取_Is全て入力済み As Boolean

    Public 日常業務_食事摂取_更新キー As String

    '' ''日常業務、バイタル情報
    Public バイタル管理情報_施設入所区分 As String
    Public バイタル管理情報_建物区分 As String
    Public バイタル管理情報_Is施設に在所していない As Boolean

    Public 日常業務_バイタル_記録日時 As Date
    Public 日常業務_バイタル_脈拍 As String
    Public 日常業務_バイタル_呼吸 As String
    Public 日常業務_バイタル_血圧_高 As String
    Public 日常業務_バイタル_血圧_低 As String
    Public 日常業務_バイタル_体温 As String
    Public 日常業務_バイタル_酸素 As String
    Public 日常業務_バイタル_体重 As String
    Public 日常業務_バイタル_コメント As String

    Public 日常業務_バイタル_前回_記録日時 As Date
    Public 日常業務_バイタル_前回_脈拍 As String
    Public 日常業務_バイタル_前回_呼吸 As String
    Public 日常業務_バイタル_前回_血圧_高 As String
    Public 日常業務_バイタル_前回_血圧_低 As String
    Public 日常業務_バイタル_前回_体温 As String
    Public 日常業務_バイタル_前回_酸素 As String
    Public 日常業務_バイタル_前回_体重 As String
    Public 日常業務_バイタル_前回_コメント As String

    '居住費、食事代 請求管理'
    Public 居住利用_対象年月日 As Date
    Public 居住利用_利用者氏名 As String
    Public 居住利用_居室情報 As String
    Public 居住利用_表示用通番 As Integer '一覧で並び替えて表示する時のキー
    Public 居住利用_家賃 As Integer   '対象月一ヶ月分
    Public 居住利用_外出_外泊状況 As String  '空欄の場合、自動計算して算出される内容を入れる'

    Public 居住利用_対象外の合計値 As Integer

    ''' <summary>
    ''' Passed to cデータ_居住利用.Calc合計金額 by 居住利用_行全体の合計金額 to get the charged part of the row total.
    ''' </summary>
    Public 居住利用_有料サービス_リスト As List(Of cデータ_居住利用) '(0:利用料,1:食費 2:おやつ) の順番でString形式で保持'

    Public 売掛入金管理_データ As cV4_データ_売掛入金

    ''' <summary>
    ''' Shadows hides Object.ToString instead of overriding it. Only calls made through a
    ''' c一覧表示_データクラス reference return the name; calls made through an Object reference still reach
    ''' the base ToString. Concatenating with "" turns a Nothing name into "".
    ''' </summary>
    Public Shadows Function ToString() As String
        Return "" & Dis利用者名
    End Function

    ''' <summary>
    ''' Throws ArgumentException for any argument that is not this type, including Nothing. The
    ''' Select Case first loads the two dates for date-based modes. The If chain then handles the
    ''' non-date modes and falls through to the date comparison for the rest.
    ''' </summary>
    Overridable Function CompareTo(ByVal o As Object) As Integer Implements IComparable.CompareTo
        If Not TypeOf o Is c一覧表示_データクラス Then
            Throw New ArgumentException("o must be of type 'MyType'")
        End If

        Dim other As c一覧表示_データクラス = DirectCast(o, c一覧表示_データクラス)

        Dim myValue As Date
        Dim otherValue As Date

        ' Modes not listed here leave both values at the Date default. Any mode that also misses
        ' the string branches below therefore compares every pair as equal.
        Select Case 一覧_ソート_mode
            Case en.一覧_ソート_Mode.利用者_被保険者証_有効期限
                ' The expiry date is kept as a string. Text that fails DateJpModule.IsDate becomes
                ' the Date default, the same as an unset date field.
                If DateJpModule.IsDate(Dis被保険者証有効期限) = False Then
                    myValue = Nothing
                Else
                    myValue = DateJp.CDate(Dis被保険者証有効期限)
                End If
                If DateJpModule.IsDate(other.Dis被保険者証有効期限) = False Then
                    otherValue = Nothing
                Else
                    otherValue = DateJp.CDate(other.Dis被保険者証有効期限)
                End If
            Case en.一覧_ソート_Mode.居宅サービス計画_日付_居宅計画書
                myValue = Dis居宅サービス計画Date
                otherValue = other.Dis居宅サービス計画Date
            Case en.一覧_ソート_Mode.居宅サービス計画_日付_予防計画書
                myValue = Dis予防サービス計画Date
                otherValue = other.Dis予防サービス計画Date
            Case en.一覧_ソート_Mode.居宅サービス計画_日付_経過記録
                myValue = Dis経過記録Date
                otherValue = other.Dis経過記録Date
            Case en.一覧_ソート_Mode.居宅サービス計画_日付_モニタリング
                myValue = DisモニタリングDate
                otherValue = other.DisモニタリングDate

            Case en.一覧_ソート_Mode.アセスメント_日付_簡易
                myValue = Dis簡易アセスメントDate
                otherValue = other.Dis簡易アセスメントDate
            Case en.一覧_ソート_Mode.アセスメント_日付_ガイドライン
                myValue = DisガイドラインDate
                otherValue = other.DisガイドラインDate
            Case en.一覧_ソート_Mode.アセスメント_日付_基本調査票
                myValue = Dis基本調査票Date
                otherValue = other.Dis基本調査票Date

            Case en.一覧_ソート_Mode.提供サービス計画_日付
                myValue = Dis提供サービス計画Date
                otherValue = other.Dis提供サービス計画Date
            Case en.一覧_ソート_Mode.提供サービス報告_日付
                myValue = Dis提供サービス報告Date
                otherValue = other.Dis提供サービス報告Date
            Case en.一覧_ソート_Mode.提供_経過記録_日付
                myValue = Dis提供_経過記録Date
                otherValue = other.Dis提供_経過記録Date
        End Select
        Dim my As Date
        Dim ot As Date
        ' Returning 0 for every pair imposes no order. An unstable sort such as List.Sort may
        ' still shuffle rows in this mode.
        If 一覧_ソート_mode = en.一覧_ソート_Mode.なし Then
            Return 0
        ElseIf 一覧_ソート_mode = en.一覧_ソート_Mode.利用者_申請区分 Then
            ' Plain ascending string comparison. VB treats Nothing as "" here, so rows with an
            ' empty value sort first.
            If Dis申請区分 < other.Dis申請区分 Then
                Return -1
            ElseIf Dis申請区分 > other.Dis申請区分 Then
                Return 1
            Else
                Return 0
            End If

        ElseIf 一覧_ソート_mode = en.一覧_ソート_Mode.利用者_住所 Then
            ' Dereferences 利用者キャッシュデータ on both rows. A row with no cached resident data raises
            ' NullReferenceException in this mode.
            If 利用者キャッシュデータ.jusyo < other.利用者キャッシュデータ.jusyo Then
                Return -1
            ElseIf 利用者キャッシュデータ.jusyo > other.利用者キャッシュデータ.jusyo Then
                Return 1
            Else
                Return 0
            End If
        ElseIf 一覧_ソート_mode = en.一覧_ソート_Mode.利用者_被保険者番号 Then
            If Dis被保険者番号 < other.Dis被保険者番号 Then
                Return -1
            ElseIf Dis被保険者番号 > other.Dis被保険者番号 Then
                Return 1
            Else
                Return 0
            End If
        Else

            ' A null date is replaced by 1900/1/1, so rows without a date sort ahead of rows dated
            ' later than that.
            If mAdo.isNullDate(myValue) Then
                my = DateJp.CDate("1900/1/1")
            Else
                ' Formatting to year-month-day and hour-minute and parsing back drops seconds. For
                ' example, 10:15:30 and 10:15:59 on the same day both become 10:15 and compare
                ' equal (0).
                my = DateJp.CDate(fc.d日付関係.西暦YMD(myValue) & " " & fc.d日付関係.時間HM(myValue, False))
            End If
            If mAdo.isNullDate(otherValue) Then
                ot = DateJp.CDate("1900/1/1")
            Else
                ot = DateJp.CDate(fc.d日付関係.西暦YMD(otherValue) & " " & fc.d日付関係.時間HM(otherValue, False))
            End If

            ' Ascending order: the earlier date returns -1, the later returns 1, and equal minutes
            ' return 0.
            If my < ot Then
                Return -1
            Else
                If my > ot Then
                    Return 1
                Else
                    Return 0
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns True at the first empty score item. All twelve 市川市 items must be non-empty for
    ''' False, and VB's "" = Nothing is True, so an unset field also counts as missing.
    ''' </summary>
    Public ReadOnly Property Is施設利用_待機者優先_千葉県市川市準拠_未入力項目あり As Boolean
        Get
            If "" = 施設利用_待機者優先_千葉県市川市準拠_点数データ_介護度 Then Return True
            If "" = 施設利用_待機者優先_千葉県市川市準拠_点数データ_不適応行動 Then Return True
            If "" = 施設利用_待機者優先_千葉県市川市準拠_点数データ_利用率 Then Return True
            If "" = 施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の年齢 Then Return True
            If "" = 施設利用_待機者優先_千葉県市川市準拠_点数データ_介護負担 Then Return True
            If "" = 施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の障害_疾病 Then Return True
            If "" = 施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の就労 Then Return True
            If "" = 施設利用_待機者優先_千葉県市川市準拠_点数データ_育児_家族の病気 Then Return True
            If "" = 施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の意欲 Then Return True
            If "" = 施設利用_待機者優先_千葉県市川市準拠_点数データ_同居家族の補助 Then Return True
            If "" = 施設利用_待機者優先_千葉県市川市準拠_点数データ_別居家族の補助 Then Return True
            If "" = 施設利用_待機者優先_千葉県市川市準拠_点数データ_近隣者の協力 Then Return True

            Return False
        End Get
    End Property

    ''' <summary>
    ''' Checks only these seven items. The caregiver name, relationship, 状況1/状況2 and the two integer
    ''' totals do not affect the result.
    ''' </summary>
    Public ReadOnly Property Is施設利用_待機者優先_愛媛県新居浜市準拠_未入力項目あり As Boolean
        Get
            If "" = 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護度 Then Return True
            If "" = 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の有無 Then Return True
            If "" = 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の状況_有無 Then Return True
            If "" = 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_日常生活自立度 Then Return True
            If "" = 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_問題行動の程度 Then Return True
            If "" = 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_家族等の介護能力 Then Return True
            If "" = 施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_生活の場所 Then Return True

            Return False
        End Get
    End Property

    ''' <summary>
    ''' Needs the three score strings filled and a non-null 申込日. The waiting period, free items and
    ''' note are not checked.
    ''' </summary>
    Public ReadOnly Property Is施設利用_待機者優先_神奈川県準拠_未入力項目あり As Boolean
        Get
            If "" = 施設利用_待機者優先_神奈川県準拠_点数データ_介護度 Then Return True
            If "" = 施設利用_待機者優先_神奈川県準拠_点数データ_介護者の状況 Then Return True
            If "" = 施設利用_待機者優先_神奈川県準拠_点数データ_独居 Then Return True
            If mAdo.isNullDate(施設利用_申込日) Then Return True

            Return False
        End Get
    End Property
    ''' <summary>
    ''' Adds the non-charged total to the charged total computed from the list. For example, 対象外 500
    ''' plus a list total of 12000 gives 12500.
    ''' </summary>
    Public ReadOnly Property 居住利用_行全体の合計金額 As Integer
        Get
            Return 居住利用_対象外の合計値 + cデータ_居住利用.Calc合計金額(Me.居住利用_有料サービス_リスト)
        End Get
    End Property

End Class
