' Holds one resident's state for a single target day, as a class nested in the resident property
' class: insurance card and cost-reduction certificate caches, the room reservation and room
' master, meal plans and intake records, outing and care records, and many billing addition and
' reduction values. The fields are public and filled from outside. ToString reads them to build a
' one-line Japanese summary. ToString reads the insurance card cache without a null check, and
' reads the room master whenever a reservation exists, so both must be assigned before it is
' called.
Option Strict Off
Imports FCLib

Partial Public Class c利用者_プロパティ

    Partial Public Class c利用者_一日単位の情報
        ''' <summary>
        ''' Builds the summary by appending segments in a fixed order, each starting with a space:
        ''' care level, dementia level ("?" when empty), and food and residence reduction stage for
        ''' short stay and admission ("なし" when there is no certificate). Then come the initial
        ''' addition, the rehab month count in the 老健 edition, the room, the meal addition, meals
        ''' and the outing.
        ''' </summary>
        Public Overrides Function ToString() As String
            '１行の文字列にまとめる
            Dim ss As String
            Dim stmp As String
            ss = ""

            '-------------------------------------------------------
            '要介護度 <認知症>[短期：第n段階，入所：第n段階]
            ss = ss & " " & _被保険者証キャッシュ.Yokaigodo _
                     & "<" & IIf("" = _被保険者証キャッシュ.認知症, "?", _被保険者証キャッシュ.認知症) & ">" _
                     & " [短期:" & If(Nothing Is _減額認定証_食費_居住費_短期, "なし", "第" & _減額認定証_食費_居住費_短期._p食費_居住費_第n段階 & " ") _
                     & ", 入所:" & If(Nothing Is _減額認定証_食費_居住費_入所, "なし", "第" & _減額認定証_食費_居住費_入所._p食費_居住費_第n段階 & " ") _
                     & "]"

            ss = ss & " 初期" & IIf(_p加減算_福小保認知院〇_初期加算, "★", "―")
            ' The rehab value is converted to an integer: 3 gives " 集リ３月", 2 gives " 集リ１月", and 1
            ' or less gives " 集リ―月". The segment is appended only in the 老健 edition.
            If fc.Is老健版 Then ss = ss & " 集リ" & IIf(fc.Is老健版 AndAlso 1 < fc.ToInt(_p加減算_保リハ〇_短期集中リハ加算, False), IIf(3 = fc.ToInt(_p加減算_保リハ〇_短期集中リハ加算, False), "３", "１"), "―") & "月"


            '-------------------------------------------------------
            '当日の部屋
            If Nothing IsNot _部屋予約情報 Then
                ' Assumes _部屋マスター is set whenever a reservation exists. The bed type is turned
                ' into display text by f_convert居住の種類.
                ss = ss & " " & _部屋マスター.コード & " " & _部屋マスター.部屋名称 & " (" & f_convert居住の種類(_部屋予約情報.ベッドの種類) & ")"
            End If

            '-------------------------------------------------------
            '食事加算
            stmp = _p加減算_福小保生活老健医療院〇_療養食加算.ToString
            ' Only one meal addition label is shown, chosen by this priority order. 経口維持Ⅰ counts
            ' only when its integer value is exactly 2, and Ⅱ only when it is exactly 3. When none
            ' match, "―――" is shown.
            If _p加減算_福小保生活老健医療院〇_療養食加算 Then
                stmp = "療養食"
            ElseIf _p加減算_福小保院〇_経口移行加算 Then
                stmp = "口移行"
            ElseIf 2 = fc.ToInt(_p加減算_福小保院〇_経口維持加算Ⅰ, False) Then
                stmp = "維持Ⅰ"
            ElseIf 3 = fc.ToInt(_p加減算_福小保院〇_経口維持加算Ⅱ, False) Then
                stmp = "維持Ⅱ"
            Else
                stmp = "―――"
            End If
            ss = ss & " 食事加算：" & stmp
            ' A meal slot appears only when a plan exists for it: "●" when an intake record
            ' exists, "×" when the meal was planned but not recorded.
            If Nothing IsNot _食事_朝 Then ss = ss & " 朝：" & IIf(Nothing IsNot _記録_食事摂取_朝, "●", "×")
            If Nothing IsNot _食事_amおやつ Then
                ' The morning snack also needs the initial snack setting to contain "午前". The
                ' afternoon snack has no such check.
                If 0 < InStr(mCashManager.m初期値情報.食事_おやつ, "午前") Then ss = ss & " amお：" & IIf(Nothing IsNot _記録_食事摂取_amおやつ, "●", "×")
            End If
            If Nothing IsNot _食事_昼 Then ss = ss & " 昼：" & IIf(Nothing IsNot _記録_食事摂取_昼, "●", "×")
            If Nothing IsNot _食事_pmおやつ Then ss = ss & " pmお：" & IIf(Nothing IsNot _記録_食事摂取_pmおやつ, "●", "×")
            If Nothing IsNot _食事_夕 Then ss = ss & " 夕：" & IIf(Nothing IsNot _記録_食事摂取_夕, "●", "×")


            '-------------------------------------------------------
            '外泊記録がある場合、外泊加算の算定を表示しないとならないので関連の日付を表示
            If Nothing IsNot _記録_外泊情報 Then
                '開始~終了時刻
                Dim s開始 As String = fc.d日付関係.和暦YMDHM(_記録_外泊情報.開始日時)
                Dim s終了 As String = fc.d日付関係.和暦YMDHM(_記録_外泊情報.終了日時)
                ' Shortens the end text by deleting anything that matches the start's first five
                ' characters, or its three characters from the sixth. This keeps parts shared with
                ' the start from repeating after "～". Replace removes every match, not only a
                ' leading one.
                s終了 = Replace(s終了, Mid(s開始, 1, 5), "")
                s終了 = Replace(s終了, Mid(s開始, 6, 3), "")

                ' "●" means the outing expense is claimed and "- " means it is not, followed by
                ' the start～end range.
                ss = ss & " 外泊：" & IIf(_p加減算_福小保院〇_外泊時費用, "●", "- ") & s開始 & "～" & s終了
            End If


            '-------------------------------------------------------
            '文字列を返す
            Return ss
        End Function

        Public Property _p居住の種類 As enum居住の種類
        Public Property _p多床室の摘要理由 As enum多床室の摘要理由
        Public Property _p重度療養管理加算の摘要 As String
        Public Property _p医療連携強化加算の摘要 As String

        '------------------------------------------------------
        Private mz As Boolean
        Private m加減算_短期集中リハ加算 As String
        Private m加減算_認知症短期集中リハ加算 As Boolean
        ''' <summary>
        ''' Addition and reduction values for the day. Boolean ones are on/off. String ones hold
        ''' values that are read as integers, as ToString does with the rehab and oral maintenance
        ''' values.
        ''' </summary>
        Public Property _p加減算_福小保認知生活老健グホ地特定トチ医療院〇_若年性認知症利用者受入加算 As Boolean
        Public Property _p加減算_老医〇_日帰り若年性認知症利用者受入加算 As Boolean
        Public Property _p加減算_福保老健小生活認知医療院〇_認知症専門ケア加算 As String
        Public Property _p加減算_地特定〇_認知症専門ケア加算 As String
        Public Property _p加減算_保老〇_認知症ケア加算 As Boolean
        Public Property _p加減算_保〇_認知症情報提供加算 As Boolean
        Public Property _p加減算_福小〇_在宅入所相互利用加算 As Boolean
        Public Property _p加減算_保〇_退所前後訪問指導加算 As Boolean
        Public Property _p加減算_小〇_退所前後訪問相談援助加算 As Boolean
        Public Property _p加減算_福〇_退所前訪問相談援助加算 As Boolean
        Public Property _p加減算_福〇_退所後訪問相談援助加算 As Boolean
        Public Property _p加減算_保院〇_退所時指導加算 As Boolean
        Public Property _p加減算_福小〇_退所時相談援助加算 As Boolean
        Public Property _p加減算_認知〇_退居時相談援助加算 As Boolean
        Public Property _p加減算_保院〇_老人訪問看護指示加算 As Boolean
        Public Property _p加減算_福小保i院〇_退所前連携加算 As Boolean
        Public Property _p加減算_保院〇_退所時情報提供加算 As Boolean
        Public Property _p加減算_保老健院〇_緊急時治療管理 As Boolean
        Public Property _p加減算_保〇_ターミナルケア加算 As String
        Public Property _p加減算_福小認地特〇_看取り介護加算 As String
        Public Property _p加減算_保〇_所定疾患施設療養費 As Boolean
        Public Property _p加減算_保〇_地域連携診療計画情報提供加算 As Boolean
        Public Property _p加減算_保〇_入所前後訪問指導加算 As String
        Public Property _p加減算_老〇_重度療養管理加算 As String
        Public Property _p加減算_福小保院〇_口腔衛生管理加算 As Boolean
        Public Property _p加減算_福小保院〇_栄養マネジメント加算 As Boolean
        Public Property _p加減算_老健リ〇_個別リハビリ加算 As Boolean
        Public Property _p加減算_福保小生活老健認知グホ医療院〇_認知症緊急対応加算 As Boolean
        Public Property _p加減算_生活老健医療〇_送迎加算 As String
        Public Property _p加減算_生老〇_緊急短期入所加算 As Boolean
        Public Property _p加減算_生〇_在宅中重度者受入加算１ As Boolean
        Public Property _p加減算_生〇_在宅中重度者受入加算２ As Boolean
        Public Property _p加減算_生〇_在宅中重度者受入加算３ As Boolean
        Public Property _p加減算_生〇_在宅中重度者受入加算４ As Boolean
        Public Property _p加減算_福小地特定〇_個別機能訓練加算 As Boolean
        Public Property _p加減算_地特定〇_医療機関連携加算 As Boolean
        Public Property _p加減算_生老医〇_緊急短期入所受入加算 As Boolean
        Public Property _p加減算_生活〇_個別機能訓練加算 As Boolean
        Public Property _p加減算_生活〇_医療連携強化加算 As Boolean
        Public Property _p加減算_生活〇_長期利用減算 As Boolean
        Public Property _p加減算_保老健〇_体制_在宅復帰在宅療養支援機能加算 As String
        Public Property _p加減算_福小保生活老健認知地特定グホトチ医療院〇_体制_介護職員処遇改善加算 As String
        Public Property _p加減算_福小保生活老健認知グホ医療院〇_体制_夜間勤務条件減算 As Boolean
        Public Property _p加減算_福小保生活老健医療院〇_体制_ユニットケア体制未整備減算 As Boolean
        Public Property _p加減算_福小保生活老健認知地特定グホトチ医療院〇_体制_職員欠員または定員超過 As String
        Public Property _p加減算_福小保生老健〇_体制_夜勤職員配置加算 As Boolean
        Public Property _p加減算_保老健〇_体制_療養体制維持特別加算Ⅰ As Boolean
        Public Property _p加減算_保老健〇_体制_療養体制維持特別加算Ⅱ As Boolean
        Public Property _p加減算_福小保認知地特定院〇_体制_身体拘束廃止未実施減算 As Boolean
        Public Property _p加減算_福小保生活老健認知地特定グホトチ医療院〇_体制_サービス提供体制加算 As String
        Public Property _p加減算_福小〇_体制_準ユニットケア加算 As Boolean
        Public Property _p加減算_福小〇_体制_常勤医師配置加算 As Boolean
        Public Property _p加減算_福小〇_体制_日常生活継続支援加算 As Boolean
        Public Property _p加減算_福小〇_体制_精神科医療養指導加算 As Boolean
        Public Property _p加減算_福小〇_体制_障害者生活支援体制加算 As Boolean
        Public Property _p加減算_認知グホ〇_体制_夜間支援体制加算 As String
        Public Property _p加減算_生活〇_体制_機能訓練体制加算 As Boolean
        Public Property _p加減算_認グ〇_体制_医療連携体制加算 As String
        Public Property _p加減算_福小〇_体制_看護体制加算Ⅰ As Boolean
        Public Property _p加減算_福小〇_体制_看護体制加算Ⅱ As Boolean
        Public Property _p加減算_生〇_体制_看護体制加算Ⅰ又はⅢ As Boolean
        Public Property _p加減算_生〇_体制_看護体制加算Ⅱ又はⅣ As Boolean
        Public Property _p加減算_小〇_体制_小規模拠点集合施設加算 As Boolean
        Public Property _p加減算_福小保院〇_体制みなし_口腔衛生管理体制加算 As Boolean
        Public Property _p加減算_福小保院〇_体制みなし_在宅復帰支援機能加算 As String
        Public Property _p加減算_地特トチ〇_体制_夜間看護体制加算 As Boolean
        Public Property _p加減算_生活〇_体制_共生型サービス As Boolean
        Public Property _p加減算_生活〇_体制_生活相談員配置等加算 As Boolean
        Public Property _p加減算_地特〇_体制_入居継続支援加算 As Boolean
        Public Property _p加減算_福小生活認知地特定グホトチ〇_生活機能向上連携加算 As Boolean
        Public Property _p加減算_福小保院〇_低栄養リスク改善加算 As Boolean
        Public Property _p加減算_福小保院〇_排せつ支援加算 As Boolean
        Public Property _p加減算_医療院〇_体制_夜間勤務等看護加算 As String
        Public Property _p加減算_院〇_試行的退所サービス費 As Boolean
        Public Property _p加減算_院〇_他科受診時費用 As Boolean
        Public Property _p加減算_院〇_再入所時栄養連携加算 As Boolean
        Public Property _p加減算_院〇_退所前訪問指導加算 As Boolean
        Public Property _p加減算_院〇_退所後訪問指導加算 As Boolean
        Public Property _p加減算_医院〇_体制_重度認知症疾患療養体制加算 As String
        Public Property _p加減算_院〇_体制_移行定着支援加算 As Boolean
        Public Property _p加減算_医療院〇_体制_療養環境減算１ As Boolean
        Public Property _p加減算_医療院〇_体制_療養環境減算２ As Boolean
        '-----------------------------------------------------------------------
        Public _対象年月YYYYMM_Int As Integer    '対象年月yyyy/mm/ddの日付の年月yyyymm(6桁数値変換した値)を追加
        ''' <summary>
        ''' The day as an eight-digit yyyymmdd integer. _対象年月YYYYMM_Int holds its year and month as
        ''' six digits.
        ''' </summary>
        Public _対象日付 As Integer   'yyyymmddの数値
        '---------------------------------------
        Public _利用者情報キャッシュ As cCashRiyosya
        ''' <summary>
        ''' ToString reads this unconditionally, so it must be set before ToString is called.
        ''' </summary>
        Public _被保険者証キャッシュ As cCashHokensyo
        ''' <summary>
        ''' When Nothing, ToString shows "なし" for that stay type. Otherwise it shows the stage from
        ''' _p食費_居住費_第n段階.
        ''' </summary>
        Public _減額認定証_食費_居住費_入所 As cデータ_利用者_負担
        Public _減額認定証_食費_居住費_短期 As cデータ_利用者_負担
        Public _部屋予約情報 As cデータ_予約情報
        Public _部屋マスター As cデータ_NewType_登録_部屋情報
        '---------------------------------------
        Public _食事_朝 As cデータ_食事管理情報
        Public _食事_amおやつ As cデータ_食事管理情報
        Public _食事_昼 As cデータ_食事管理情報
        Public _食事_pmおやつ As cデータ_食事管理情報
        Public _食事_夕 As cデータ_食事管理情報
        Public _記録_食事摂取_朝 As cデータ_食事摂取
        Public _記録_食事摂取_amおやつ As cデータ_食事摂取
        Public _記録_食事摂取_昼 As cデータ_食事摂取
        Public _記録_食事摂取_pmおやつ As cデータ_食事摂取
        Public _記録_食事摂取_夕 As cデータ_食事摂取
        Public _食事_中止回数 As Integer              '用途による
        ''' <summary>
        ''' When set, ToString appends the outing period and whether the outing expense is claimed.
        ''' </summary>
        Public _記録_外泊情報 As cデータ_外出外泊

        Public _記録_経口移行加算 As cデータ_ケア記録_経口移行加算
        Public _記録_経口維持加算Ⅰ As cデータ_ケア記録_経口維持加算
        Public _記録_経口維持加算Ⅱ As cデータ_ケア記録_経口維持加算

        ''' <summary>
        ''' Rehabilitation care records, each paired with its addition kind.
        ''' </summary>
        Public _記録_リハビリ加算List As PairList(Of cデータ_ケア記録用_リハビリ.加算種別, cデータ_ケア記録用_リハビリ)
        '--------------------------------------------------------------------

        Public _当日_サービス種類 As String
        ''' <summary>
        ''' Service type, code, name and office key in effect for the day.
        ''' </summary>
        Public _当日_サービスコード As String
        Public _当日_サービス名称 As String
        Public _当日_FK_事業所 As String
    End Class

End Class
