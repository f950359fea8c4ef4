' Turns each resident's computed invoice into flat sales records for upload, and converts such
' records to and from CSV lines. The constructor stores the cloud ID and the invoice list, then
' runs the builder straight away. The builder clones a per-resident template for each invoice row,
' fills it by row kind and appends it to one shared list. Food and housing records for special
' residential costs first go to a side list, where later reduction and public-expense rows adjust
' them. They are then totalled per resident and only after that inserted beside that resident's
' rows. The CSV writer and reader both walk the record's public fields by reflection, so the
' header names equal the field names.
Imports System.Reflection
Imports FCLib.fc
Imports FCLib.fc.d日付関係
Imports FCLib.fc.s文字関係


Public Class cデータ_TMS_アップロード用_売上情報データ

    ''' <summary>
    ''' One upload record. Money fields are whole yen, but 単位数単価 holds the unit price times 100
    ''' (10.72 is stored as 1072) and is divided back only when printed or written to CSV. Only the
    ''' public fields take part in Clone and in the CSV columns; the auto-properties declared below
    ''' do not.
    ''' </summary>
    Public Class cTMS_売上情報データ


        Public クラウドID As String
        Public FK_利用者 As String
        Public 利用者名 As String
        Public 対象年月 As String
        Public 事業所番号 As String
        Public FK_事業所 As String
        Public 保険者番号 As String
        Public 被保険者番号 As String
        Public 保険給付率 As String
        Public 償還払い As String
        Public 有効フラグ As String
        Public 実績状態 As String
        Public 申請区分 As String
        Public 利用者負担段階 As String
        ''' <summary>
        ''' Holds the record kind as text. Several builders store the enum's number via CType, so
        ''' 介護保険 becomes "1"; others use en.enumToString. The CSV writer and the later checks
        ''' against 1 and 10 read it back as a number.
        ''' </summary>
        Public レコード区分 As String
        Public サービス種類 As String
        Public コード As String
        Public 名称 As String


        Public 回数 As Integer
        Public 請求単位数 As Integer
        Public 単位数単価 As Integer

        Public 特定入所者サービス費施設負担額 As Integer


        Public 費用総額 As Integer
        Public 保険請求額 As Integer
        Public 公費負担額 As Integer
        Public 利用者負担額 As Integer
        Public 公費本人負担額 As Integer

        Public 限度額超過分金額 As Integer
        Public 社福軽減分 As Integer
        Public 制度１軽減分 As Integer
        Public 制度３軽減分 As Integer
        Public 利用者分総額 As Integer


        Public Enum enレコード区分
            不明 = 0
            介護保険 = 1                '25年度版
            特定入所者サービス費 = 2    '25年度版
            特定治療 = 3                '老健版
            特別療養費 = 4              '老健版
            医療 = 5
            付帯 = 6                    '25年度版
            保険外 = 7                  '25年度版
            居住 = 8                    '25年度版
            ショートステイ30日超 = 9    '25年度版
            介護保険_明細 = 10          'TMS_様式第六-2
            医療_明細 = 11              'TMS_様式第六
            医療費控除額 = 12
        End Enum
        ''' <summary>
        ''' Parses the stored text as a number and casts it to the enum, so "10" gives 介護保険_明細.
        ''' </summary>
        Public ReadOnly Property _pレコード区分 As enレコード区分
            Get
                Return ToInt(レコード区分, False)
            End Get
        End Property


        ''' <summary>
        ''' 31 characters, one per day of the month, with "1" on days the service was used; only
        ''' care insurance total records fill it.
        ''' </summary>
        Public サービス利用日リスト As String

        Public Property _pアップロード日時 As Date
        Public Property _p実行結果 As String

        Public 支援事業者_事業所番号 As String
        Public 支援事業者_事業所名称 As String
        Public 課金コメント As String
        Public 介護度 As String

        ''' <summary>
        ''' These flags are properties, so Clone does not copy them. The special residential builder
        ''' sets them itself, and the reduction distributor matches records by them.
        ''' </summary>
        Public Property _Is短期系 As Boolean
        Public Property _Is入所系 As Boolean


        ''' <summary>
        ''' Declared Overloads, not Overrides, so a call through an Object reference (an
        ''' Object-typed list, string formatting, a debugger display) uses Object.ToString instead
        ''' of this text.
        ''' </summary>
        Public Overloads Function ToString() As String

            Dim strLine As String

            strLine = ""
            strLine &= 利用者名 & "(" & Me.FK_利用者 & ")"
            strLine &= " 事No." & 事業所番号 & "(" & FK_事業所 & ")"
            strLine &= " " & 保険者番号 & "-" & 被保険者番号
            strLine &= " 区分:【" & _pレコード区分.ToString & "】"
            strLine &= " サ：" & Format(サービス種類, "00")
            strLine &= " (" & コード & ")" & 名称

            ' Builds a count × units × price line for logs; with 回数 2, 請求単位数 1234 and 単位数単価 1072
            ' it reads "002 × 1,234 × 10.72 = ".
            strLine &= " " & Format(回数, "000") & " × " & Format(請求単位数, "#,##0") & " × " & Format(単位数単価 / 100, "#0.00") & " = "
            strLine &= " 費用総額:" & Format(費用総額, "#,##0") & "円 利用者分総額:" & Format(利用者分総額, "#,##0") & "円"
            strLine &= " " & "保険分:" & Format(保険請求額, "#,##0") & "円 利用者負担内訳:保険" & Format(利用者負担額, "#,##0") & "+ 公本" & Format(公費本人負担額, "#,##0") & "+ ●超過●" & Format(限度額超過分金額, "#,##0") & ""
            strLine &= " " & "軽減分総額:" & Format(社福軽減分 + 制度１軽減分 + 制度３軽減分, "#,##0") & "円"

            Return strLine

        End Function
        ''' <summary>
        ''' Copies every public field by reflection into a new instance, so the copy's fields can be
        ''' changed without touching the source. Properties, including the two service-flag
        ''' properties, start at their defaults in the copy.
        ''' </summary>
        Public Shared Function Clone(ByVal iOrgデータ As cTMS_売上情報データ) As cTMS_売上情報データ

            Dim o1行データ As New cTMS_売上情報データ
            Dim o1行データ_Field() As FieldInfo

            o1行データ_Field = iOrgデータ.GetType.GetFields
            For Each o1行データ_F In o1行データ_Field
                o1行データ_F.SetValue(o1行データ, o1行データ_F.GetValue(iOrgデータ))
            Next

            Return o1行データ

        End Function
        ''' <summary>
        ''' True for the three kinds that carry only detail or a deduction amount rather than a
        ''' priced total: 介護保険_明細, 医療_明細 and 医療費控除額.
        ''' </summary>
        Public Function is明細系レコード() As Boolean
            Return _
                ToInt(レコード区分, False) = enレコード区分.介護保険_明細 _
                OrElse ToInt(レコード区分, False) = enレコード区分.医療_明細 _
                OrElse ToInt(レコード区分, False) = enレコード区分.医療費控除額
        End Function

    End Class

    ''' <summary>
    ''' The record kinds of cTMS_売上情報データ.enレコード区分 under the names the totals use.
    ''' </summary>
    Public Enum レコード区分
        _1_サービス提供 = cTMS_売上情報データ.enレコード区分.介護保険
        _2_特定入所者サービス費 = cTMS_売上情報データ.enレコード区分.特定入所者サービス費
        _3_特定治療 = cTMS_売上情報データ.enレコード区分.特定治療
        _4_特別療養費 = cTMS_売上情報データ.enレコード区分.特別療養費
        _5_医療保険分 = cTMS_売上情報データ.enレコード区分.医療
        _6_付帯サービス = cTMS_売上情報データ.enレコード区分.付帯
        _7_単独サービス = cTMS_売上情報データ.enレコード区分.保険外
        _8_居住サービス = cTMS_売上情報データ.enレコード区分.居住
        _9_30日超ショートステイ = cTMS_売上情報データ.enレコード区分.ショートステイ30日超
    End Enum

    Private m認証_クラウドID As String
    ''' <summary>
    ''' Replaced by the list the constructor receives; the builder reads residents from it in order.
    ''' </summary>
    Private m請求計算結果_利用者リスト As New List(Of cデータ_請求_利用者請求書)
    ''' <summary>
    ''' Set by f_MakeTMS_CSVファイル_行イメージ to the last CSV lines it produced.
    ''' </summary>
    Private mアップロード用CSVデータ As New List(Of String)

    ''' <summary>
    ''' The built records. The builder clears and refills it, and the property below hands out the
    ''' live list by reference, so callers see and can change it.
    ''' </summary>
    Private m利用者請求書_TMPアップロード用_売上情報データ_リスト As New List(Of cTMS_売上情報データ)
    Public ReadOnly Property 利用者請求書_TMPアップロード用_売上情報データ_リスト As List(Of cTMS_売上情報データ)
        Get
            Return m利用者請求書_TMPアップロード用_売上情報データ_リスト
        End Get
    End Property
    ''' <summary>
    ''' Builds all records at once, so the list and its count are ready as soon as the object
    ''' exists.
    ''' </summary>
    Public Sub New(ByVal i認証_クラウドID As String, ByVal i請求計算結果_利用者リスト As List(Of cデータ_請求_利用者請求書))

        m認証_クラウドID = i認証_クラウドID
        m請求計算結果_利用者リスト = i請求計算結果_利用者リスト

        f_createアップロード用_売上情報データ作成()

    End Sub
    Public ReadOnly Property _pアップロード用_データ_Count As Integer
        Get
            Return m利用者請求書_TMPアップロード用_売上情報データ_リスト.Count
        End Get
    End Property

    ''' <summary>
    ''' Picks the service type text for a non-insurance record. An empty or "0" type falls back to
    ''' the given default, and an empty or "0" default falls back to "99". If the resident's
    ''' insurance card valid on the given date has an insured number, the type then goes through
    ''' c請求_基本's 居宅To予防 conversion when the card IsYobo, or through 予防To居宅 otherwise. With no
    ''' insured number the chosen type is returned as is; e.g. type "" with default "99" gives "99".
    ''' </summary>
    Private Function f_setサービス種類_アップロード情報用(ByVal iFK_利用者 As String, ByVal iサービス種類 As String, ByVal i対象年月日 As Date, ByVal iデフォルトサービス種類 As String) As String

        Dim i標準サービス種類 As String = "99"

        If "0" = iサービス種類 OrElse "" = iサービス種類 Then
            '即ち、保険対象外で付帯サービスとして請求していた物と見なす
            If "0" = iデフォルトサービス種類 OrElse "" = iデフォルトサービス種類 Then
                iデフォルトサービス種類 = i標準サービス種類
            End If
            iサービス種類 = iデフォルトサービス種類
        End If

        Dim iサービス種類_請求書出力用 As String = iサービス種類
        Dim o利用者 As cCashRiyosya

        ' The resident must be in the cache, because the card lookup is made on the returned
        ' object.
        o利用者 = mCashManager.Get利用者情報(iFK_利用者)
        Dim o保険証 = o利用者.GetHokensyoInf(i対象年月日, True, "")

        If "" = o保険証.HihoNo Then
            '保険対象外
        Else
            If o保険証.IsYobo Then
                iサービス種類_請求書出力用 = c請求_基本.Get居宅To予防_サービス種類(iサービス種類_請求書出力用)
            Else
                iサービス種類_請求書出力用 = c請求_基本.Get予防To居宅_サービス種類(iサービス種類_請求書出力用)
            End If
        End If

        Return iサービス種類_請求書出力用
    End Function
    ''' <summary>
    ''' Returns 0 in every case. Each resident gets a template record holding the fields shared by
    ''' all of that resident's records, and every other record starts as a Clone of it. Values set
    ''' on the template therefore appear on all of them unless a later step overwrites them. Records
    ''' are appended in invoice row order; the side list of special residential records is merged in
    ''' only after all residents are done.
    ''' </summary>
    Private Function f_createアップロード用_売上情報データ作成() As Integer

        ' Clearing first keeps a rerun from doubling the records.
        m利用者請求書_TMPアップロード用_売上情報データ_リスト.Clear()

        Dim o特定療養費及び特定治療 As New List(Of cTMS_売上情報データ)
        ' Collects the food and housing special residential records of all residents. Reduction
        ' and public-expense rows found later adjust these records in place, so those invoice rows
        ' must come after the rows they apply to.
        Dim o特定入所者サービス費_保険分_施設負担分 As New List(Of cTMS_売上情報データ)

        For Each i請求_利用者 In m請求計算結果_利用者リスト
            Dim o利用者共通情報 As New cTMS_売上情報データ
            With o利用者共通情報
                .クラウドID = m認証_クラウドID
                .FK_利用者 = i請求_利用者.FK_利用者
                .利用者名 = i請求_利用者.氏名
                .利用者負担段階 = ""
                ' A positive stage n becomes the text "第n段階", which the food and housing builder
                ' parses later; zero or less leaves it empty.
                If 0 < i請求_利用者.特定入所者_第n段階 Then .利用者負担段階 = "第" & i請求_利用者.特定入所者_第n段階 & "段階"
                ' The billing month is formatted as YYYYMMDD and only the first six characters,
                ' the year and month, are kept.
                Dim s対象年月 As String = __西暦YYYYMMDD_内部用(cデータ_請求_利用者請求書.請求対象年月)
                .対象年月 = Mid(s対象年月, 1, 6)
                .事業所番号 = cデータ_請求_利用者請求書.サービス提供_事業所番号
                .保険者番号 = i請求_利用者.保険者番号
                .被保険者番号 = i請求_利用者.被保険者番号
                .介護度 = i請求_利用者.介護度
                .有効フラグ = CType(IIf(i請求_利用者.TMS_有効フラグ, "1", ""), String)
                .申請区分 = i請求_利用者.TMS_申請区分
                .実績状態 = i請求_利用者.TMS_実績状態
                ' Every record starts with rate "0"; only care insurance total records replace it
                ' with the card's rate.
                .保険給付率 = "0"
                .制度１軽減分 = 0
                .支援事業者_事業所番号 = i請求_利用者.支援事業者_事業所番号
                .支援事業者_事業所名称 = i請求_利用者.支援事業者_事業所名称
            End With

            ' Runs before the row loop, so the reduction and public-expense distributors called
            ' inside the loop already find this resident's transmission-based records.
            s_makeTMS_CSV_特定入所者サービス費_特定入所者サービス費から(o特定入所者サービス費_保険分_施設負担分, i請求_利用者, o利用者共通情報)

            For Each i1行分データ In i請求_利用者.行ごとの請求データ_リスト

                ' Rows with no kind, and any kind whose enum name contains 見出し, are headings
                ' rather than billable lines and produce no record.
                If i1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.なし _
                        OrElse 0 < InStr(i1行分データ.見出し明細情報区分.ToString, "見出し") Then
                    '無か、もしくは見出し情報はパス
                    Continue For
                End If

                Dim oアップロードデータ As cTMS_売上情報データ = cTMS_売上情報データ.Clone(o利用者共通情報)
                ' The month-end of the billing month is the date used to pick the insurance card
                ' in the service type lookup.
                Dim i対象年月日 As Date = 月末(cデータ_請求_利用者請求書.請求対象年月)


                ' Select Case True runs the first Case whose condition is True, and a row that
                ' matches none produces no record; the Case False branch is never taken.
                Select Case True
                    Case False
                    Case i1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.TMS_様式第七_計画費
                        s_makeTMS_CSV_様式第七計画費_明細(m利用者請求書_TMPアップロード用_売上情報データ_リスト, oアップロードデータ, i1行分データ)
                    ' One record per service-type total row of care insurance.
                    Case i1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス _
                        AndAlso i1行分データ.明細または合計 = en.利用者請求書_行区分.合計行
                        With oアップロードデータ
                            .レコード区分 = CType(cTMS_売上情報データ.enレコード区分.介護保険, String)
                            Dim tmpTMS = i1行分データ.TMS_介護保険_別表_合計行
                            .FK_事業所 = tmpTMS.FK_事業所
                            .事業所番号 = tmpTMS.事業所番号
                            .サービス種類 = tmpTMS.strサービス種類
                            .コード = ""
                            .名称 = Replace(c請求_基本.Get合計サービス種類名称(.サービス種類, ""), "合計", "")
                            .回数 = 1

                            .単位数単価 = tmpTMS.単位数単価
                            .請求単位数 = i1行分データ.請求単位数
                            ' The units above the caps for treatment-improvement and similar
                            ' additions are added to the billed units, so they show in this record
                            ' rather than on a separate line.
                            .請求単位数 += i1行分データ.TMS_介護保険_処遇改善加算などの超過分_合計単位数

                            .保険給付率 = CType(i請求_利用者.保険証_給付率, String)
                            .償還払い = CType(IIf(i請求_利用者.Is償還払い, "1", ""), String)
                            Dim Is地域区分別上乗せ As Boolean = False
                            Dim isマイナス給付率3 = False   '多分0% 福祉教養医療
                            ' A zero benefit rate is split by the first character of the insured
                            ' number. "H" makes the user burden 0 but keeps the insurance figures;
                            ' any other character makes the whole record self-paid.
                            If 0D = tmpTMS.保険給付率 Then
                                If "H" = Mid(.被保険者番号, 1, 1) Then
                                    isマイナス給付率3 = True
                                Else
                                    Is地域区分別上乗せ = True
                                End If
                            End If
                            ' In the all-self-paid case, cost and user burden both equal the full
                            ' self-pay amount, and the insurance, public and reduction fields are
                            ' zero.
                            If Is地域区分別上乗せ Then
                                .費用総額 = tmpTMS.利用者負担額_全額自費分
                                .保険請求額 = 0
                                .公費負担額 = 0
                                .公費本人負担額 = 0

                                .利用者負担額 = tmpTMS.利用者負担額_全額自費分

                                .社福軽減分 = 0
                                .制度３軽減分 = 0

                            Else
                                ' Example: cost 100,000, full self-pay 5,000, insurance 90,000,
                                ' insured user share 10,000, no public or reduction amounts. This
                                ' gives 費用総額 105,000, 利用者負担額 10,000, 限度額超過分金額 5,000 and 利用者分総額
                                ' 15,000. The check below then holds: 105,000 = 90,000 + 0 +
                                ' 15,000.
                                .費用総額 = tmpTMS.費用総額 + tmpTMS.利用者負担額_全額自費分
                                .保険請求額 = tmpTMS.保険給付額
                                .公費負担額 = tmpTMS.公費請求額(0) + tmpTMS.公費請求額(1) + tmpTMS.公費請求額(2)
                                .公費本人負担額 = tmpTMS.公費本人負担額(0) + tmpTMS.公費本人負担額(1) + tmpTMS.公費本人負担額(2)

                                If isマイナス給付率3 Then
                                    .利用者負担額 = 0
                                Else
                                    ' Public amounts are taken out of the insured user share, so
                                    ' they are not counted twice in the total the resident pays.
                                    .利用者負担額 = tmpTMS.利用者負担額_保険対象分 - (.公費負担額 + .公費本人負担額)
                                End If

                                .社福軽減分 = i1行分データ.TMS_社福軽減_介護保険_負担額分 + i1行分データ.TMS_社福軽減_食費_負担額分 + i1行分データ.TMS_社福軽減_居住費_負担額分
                                .制度１軽減分 = i1行分データ.TMS_訪問介護軽減_負担額分
                                .制度３軽減分 = i1行分データ.TMS_給付率軽減_介護保険_負担額分
                                .限度額超過分金額 = tmpTMS.利用者負担額_全額自費分

                            End If
                            ' In the self-pay case 限度額超過分金額 keeps the template's 0, so the user
                            ' total equals the self-pay amount.
                            .利用者分総額 = .利用者負担額 + .公費本人負担額 + .限度額超過分金額 - (.社福軽減分 + .制度１軽減分 + .制度３軽減分)

                            ' The array has 32 elements, 0 to 31. Element 0 stays Nothing and adds
                            ' nothing when the days are joined, so the joined text is 31
                            ' characters with day 1 first.
                            Dim s明細行別サービス利用日リスト(31) As String
                            For ii = 1 To 31
                                s明細行別サービス利用日リスト(ii) = "0"
                            Next
                            ' Days come from the resident's non-option care detail rows of the
                            ' same service type. A plan day flag of 1 marks the day, and so does a
                            ' day on which the resident's over-30-days use list holds this service
                            ' type.
                            For Each i介護保険の1行分データ In i請求_利用者.行ごとの請求データ_リスト
                                If i介護保険の1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス _
                                            AndAlso i介護保険の1行分データ.明細または合計 = en.利用者請求書_行区分.明細行 _
                                            AndAlso Not i介護保険の1行分データ.TMS_介護保険_別表_合計行.Isオプション行 _
                                            AndAlso .サービス種類 = i介護保険の1行分データ.TMS_介護保険_別表_合計行.strサービス種類 Then
                                    For ii = 1 To 31
                                        If i介護保険の1行分データ.TMS_介護保険_別表_合計行.Get日付(FCLib.en.プランまたは実績.プラン, ii, "") = 1 Then
                                            s明細行別サービス利用日リスト(ii) = "1"
                                        Else
                                            If i請求_利用者.短期系30日超_サービス利用日リスト(ii) = .サービス種類 Then
                                                s明細行別サービス利用日リスト(ii) = "1"
                                            End If
                                        End If
                                    Next
                                End If

                            Next
                            For Each s明細行別の内容 In s明細行別サービス利用日リスト
                                .サービス利用日リスト &= s明細行別の内容
                            Next
                            _Assert(.サービス利用日リスト.Length = 31, "サービス利用日が31byteではない")

                            m利用者請求書_TMPアップロード用_売上情報データ_リスト.Add(oアップロードデータ)
                            ' The check holds when the row's cost equals its insurance payment
                            ' plus its insured user share. It runs after the record has already
                            ' been added.
                            _Assert( _
                                    .費用総額 = .保険請求額 + .公費負担額 + .利用者分総額 + .社福軽減分 + .制度１軽減分 + .制度３軽減分, _
                                    "【介護保険：" & .名称 & "】" & _
                                    "左辺(費用総額) と 右辺(保険請求分など)が不一致" _
            )
                        End With
                    Case i1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特別療養費
                        s_setTMS_CSV_老健版_特別療養費と特定治療(m利用者請求書_TMPアップロード用_売上情報データ_リスト, i1行分データ, o利用者共通情報)
                    ' Called once for each row of this kind, and uses only resident-level schedule
                    ' data, not the row itself.
                    Case i1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分
                        s_setTMS_CSV_ショートステイ30日超分(m利用者請求書_TMPアップロード用_売上情報データ_リスト, i請求_利用者, o利用者共通情報)
                    Case i1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_付帯サービス
                        With oアップロードデータ
                            .レコード区分 = CType(cTMS_売上情報データ.enレコード区分.付帯, String)
                            ' Food and housing rows of special residential cost become side-list
                            ' records and add nothing to the main list here.
                            If is付帯サービスは特定入所者サービス費の食費_居住費(i1行分データ) Then
                                s_makeTMS_CSV_特定入所者サービス費_第4段階か限度額以下(o特定入所者サービス費_保険分_施設負担分, o利用者共通情報, i1行分データ)
                            Else
                                ' Social welfare reduction rows and public-expense self-payment
                                ' rows are not records of their own: their amounts are spread over
                                ' the side-list records and the row is skipped.
                                If f_do特定入所者サービス費の社福軽減分を按分する(o特定入所者サービス費_保険分_施設負担分, .FK_利用者, i1行分データ, i請求_利用者.Isサービス種類_短期系, i請求_利用者.Isサービス種類_入所系) Then
                                    Continue For
                                End If
                                If f_do特定入所者サービス費の公費本人負担分を按分する(o特定入所者サービス費_保険分_施設負担分, .FK_利用者, i1行分データ) Then
                                    Continue For
                                End If

                                Dim i付帯_保険外サービス As cデータ_請求_利用者請求書.c付帯_保険外サービス_データ = i1行分データ.TMS_付帯または居住サービス
                                Dim s付帯コード As String = i付帯_保険外サービス.保険外サービスコード
                                ' The code is cut at "_" by Mid_指定文字直前まで before it is looked up
                                ' and stored as the record code.
                                s付帯コード = Mid_指定文字直前まで(s付帯コード, "_")
                                Dim o付帯 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(s付帯コード)
                                ' The record is attached to the company's own office for the row's
                                ' service type.
                                Dim oサービス提供事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(i付帯_保険外サービス.サービス種類))

                                .FK_事業所 = oサービス提供事業所.PK_サービス事業者
                                .事業所番号 = oサービス提供事業所.事業所番号

                                .サービス種類 = f_setサービス種類_アップロード情報用(.FK_利用者, i付帯_保険外サービス.サービス種類, i対象年月日, "99")
                                .コード = s付帯コード
                                .名称 = i1行分データ.サービス名称
                                ' Food and housing items keep their full service code, minus a
                                ' leading non-digit, together with their registered name.
                                If i付帯_保険外サービス._p介護保険算定区分_食費または居住費 <> cデータ_登録_保険外サービス.en居住費または食費.対象外 Then   '食費・居住費は特定入所者サービス費にUPするが、通常時は付帯として上げてあるのて、下げておく
                                    .コード = i付帯_保険外サービス.保険外サービスコード
                                    If Is全部数字(Mid(.コード, 1, 1)) Then
                                    Else
                                        .コード = Mid(.コード, 2)
                                    End If
                                    .名称 = i付帯_保険外サービス.サービス名称
                                End If

                                .回数 = i1行分データ.回数
                                ' Prices are whole yen, so multiplying by 100 matches the stored
                                ' format; e.g. 1,380 yen is stored as 138000.
                                .単位数単価 = i付帯_保険外サービス.単価 * 100
                                .請求単位数 = 0
                                .費用総額 = i1行分データ.利用者負担額
                                .保険請求額 = 0
                                .公費負担額 = 0
                                .利用者負担額 = .費用総額
                                .公費本人負担額 = 0
                                .限度額超過分金額 = 0
                                .社福軽減分 = i1行分データ.TMS_社福軽減_食費_負担額分 + i1行分データ.TMS_社福軽減_居住費_負担額分
                                .制度３軽減分 = 0
                                .利用者分総額 = .費用総額 - .社福軽減分

                                m利用者請求書_TMPアップロード用_売上情報データ_リスト.Add(oアップロードデータ)
                                ' Example: 30 × 1,380 - 2,000 = 39,400 must equal the user total,
                                ' so a row whose amount is not count times price fails the check.
                                _Assert( _
                                    .利用者分総額 = .回数 * CType(.単位数単価 / 100, Integer) - .社福軽減分, _
                                    "【付帯サービス：" & .名称 & "】" & _
                                    "利用者分総額 と 回数 × 単価 - 社福軽減分 が不一致" _
                                )
                            End If

                        End With
                        '付帯(保険外サービスを含む)
                    Case i1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_保険外サービス
                        ' No attached service data means a standalone non-insurance row, read from
                        ' the care total data on the row; otherwise the row becomes a housing-kind
                        ' record.
                        If i1行分データ.TMS_付帯または居住サービス Is Nothing Then
                            With oアップロードデータ
                                .レコード区分 = CType(cTMS_売上情報データ.enレコード区分.保険外, String)
                                Dim tmpTMS As cV4_請求_基本 = i1行分データ.TMS_介護保険_別表_合計行    '保険外単独は一応悪気とて保険内と同等処理
                                Dim o保険外単独 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(tmpTMS.保険外コード)
                                Dim oサービス提供事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(tmpTMS.strサービス種類))
                                .FK_事業所 = oサービス提供事業所.PK_サービス事業者
                                .事業所番号 = oサービス提供事業所.事業所番号
                                .サービス種類 = f_setサービス種類_アップロード情報用(.FK_利用者, o保険外単独.保険外単独専用_サービス種類, i対象年月日, "99")
                                .コード = tmpTMS.保険外コード
                                .名称 = i1行分データ.サービス名称

                                .回数 = i1行分データ.回数
                                .単位数単価 = i1行分データ.単位数単価 * 100
                                .請求単位数 = 0
                                .費用総額 = i1行分データ.利用者負担額
                                .保険請求額 = 0
                                .公費負担額 = 0
                                .利用者負担額 = .費用総額
                                .公費本人負担額 = 0
                                .限度額超過分金額 = 0
                                .社福軽減分 = i1行分データ.TMS_社福軽減_食費_負担額分 + i1行分データ.TMS_社福軽減_居住費_負担額分
                                .制度３軽減分 = 0
                                .利用者分総額 = .費用総額 - .社福軽減分

                                m利用者請求書_TMPアップロード用_売上情報データ_リスト.Add(oアップロードデータ)
                                _Assert( _
                                    .利用者分総額 = .回数 * CType(.単位数単価 / 100, Integer) - .社福軽減分, _
                                    "【保険外単独サービス：" & .名称 & "】" & _
                                    "利用者分総額 と 回数 × 単価 - 社福軽減分 が不一致" _
                                )
                            End With
                        Else
                            '標準こちら
                            With oアップロードデータ
                                .レコード区分 = CType(cTMS_売上情報データ.enレコード区分.居住, String)
                                Dim i付帯_保険外サービス As cデータ_請求_利用者請求書.c付帯_保険外サービス_データ = i1行分データ.TMS_付帯または居住サービス
                                ' The first two characters are dropped before the registered paid
                                ' service is looked up by code.
                                Dim s付帯コード As String = Mid(i付帯_保険外サービス.保険外サービスコード, 3)     '先頭Z付与は料金表コードでは付与されているが、登録一覧表コードでは付与なし
                                Dim o登録_有料サービス As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Find(s付帯コード)
                                ' A rent row with amount 0 leaves the Select without adding a
                                ' record.
                                If cデータ_登録_有料サービス.家賃コード = s付帯コード AndAlso 0 = i1行分データ.利用者負担額 Then
                                    '家賃が0でも表示に伴って明細行を立てているが、上げはしない
                                    Exit Select
                                End If
                                ' Housing records carry no office key or number.
                                .FK_事業所 = ""
                                .事業所番号 = ""
                                .サービス種類 = f_setサービス種類_アップロード情報用(.FK_利用者, o登録_有料サービス.strサービス種類, i対象年月日, "99")
                                .コード = Trim(s付帯コード)
                                .名称 = i1行分データ.サービス名称

                                .回数 = i1行分データ.回数
                                .単位数単価 = i1行分データ.単位数単価 * 100  '居住サービスは併記単位数がない為、
                                .請求単位数 = 0
                                .費用総額 = i1行分データ.利用者負担額
                                .保険請求額 = 0
                                .公費負担額 = 0
                                .利用者負担額 = .費用総額
                                .公費本人負担額 = 0
                                .限度額超過分金額 = 0
                                .社福軽減分 = i1行分データ.TMS_社福軽減_食費_負担額分 + i1行分データ.TMS_社福軽減_居住費_負担額分
                                .制度３軽減分 = 0
                                .利用者分総額 = .費用総額 - .社福軽減分
                                .課金コメント = i付帯_保険外サービス.コメント  '【実績搬送料として必要】

                                m利用者請求書_TMPアップロード用_売上情報データ_リスト.Add(oアップロードデータ)
                                _Assert( _
                                    .利用者分総額 = .回数 * CType(.単位数単価 / 100, Integer) - .社福軽減分, _
                                    "【居住サービス：" & .名称 & "】" & _
                                    "利用者分総額 と 回数 × 単価 - 社福軽減分 が不一致" _
                                )
                            End With
                        End If
                    Case i1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス _
                        AndAlso i1行分データ.明細または合計 = en.利用者請求書_行区分.合計行
                        s_makeTMS_CSV_医療訪問看護_明細(o特定療養費及び特定治療, oアップロードデータ, i1行分データ)
                    ' Care detail rows carry only codes, name, count and units; their money fields
                    ' keep the template's zeros.
                    Case i1行分データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス _
                        AndAlso i1行分データ.明細または合計 = en.利用者請求書_行区分.明細行
                        With oアップロードデータ
                            .レコード区分 = CType(cTMS_売上情報データ.enレコード区分.介護保険_明細, String)
                            .FK_事業所 = i1行分データ.TMS_介護保険_別表_合計行.FK_事業所
                            .事業所番号 = i1行分データ.TMS_介護保険_別表_合計行.事業所番号
                            .コード = i1行分データ.TMS_介護保険_別表_合計行.サービスコード
                            .サービス種類 = i1行分データ.TMS_介護保険_別表_合計行.strサービス種類

                            .名称 = i1行分データ.サービス名称
                            .回数 = i1行分データ.回数
                            .単位数単価 = i1行分データ.単位 * 100
                            .請求単位数 = i1行分データ.請求単位数
                        End With

                        m利用者請求書_TMPアップロード用_売上情報データ_リスト.Add(oアップロードデータ)

                End Select


            Next

            ' A positive deduction amount gives one extra record per resident, with kind 医療費控除額
            ' and the amount in 費用総額. Its office comes from the company's own data for the
            ' resident's service type.
            If 0 < i請求_利用者.医療費控除額 Then
                Dim o医療費控除用アップロードデータ As cTMS_売上情報データ = cTMS_売上情報データ.Clone(o利用者共通情報)
                With o医療費控除用アップロードデータ
                    .サービス種類 = i請求_利用者.getサービス種類_請求データの区分から
                    .FK_事業所 = mCashManager.Get自社情報.自己_PK_事業者リスト(.サービス種類)
                    .事業所番号 = mCashManager.Get自社情報()(.サービス種類)
                    ' Assigning the enum to the String field stores its number, "12".
                    .レコード区分 = cTMS_売上情報データ.enレコード区分.医療費控除額
                    .名称 = "医療費控除額"
                    .費用総額 = i請求_利用者.医療費控除額
                End With
                Me.m利用者請求書_TMPアップロード用_売上情報データ_リスト.Add(o医療費控除用アップロードデータ)
            End If

        Next
        ' After all residents are built, each record whose kind equals the over-30-days value
        ' loses its office key and number, replacing the values its builder looked up.
        For Each item In m利用者請求書_TMPアップロード用_売上情報データ_リスト
            With item
                If cTMS_売上情報データ.enレコード区分.ショートステイ30日超 = .レコード区分 Then
                    .FK_事業所 = ""
                    .事業所番号 = ""
                End If
            End With
        Next

        If 0 < o特定療養費及び特定治療.Count Then

            s_sumTMS_CSV_医療訪問看護_合計(o特定療養費及び特定治療)

            For ii = o特定療養費及び特定治療.Count - 1 To 0 Step -1
                Dim Is合計行差込み済み = False
                For jj = Me.m利用者請求書_TMPアップロード用_売上情報データ_リスト.Count - 1 To 0 Step -1
                    If o特定療養費及び特定治療(ii).FK_利用者 = m利用者請求書_TMPアップロード用_売上情報データ_リスト(jj).FK_利用者 Then
                        Is合計行差込み済み = True
                        '同一利用者IDの後に追加
                        Me.m利用者請求書_TMPアップロード用_売上情報データ_リスト.Insert(jj, o特定療養費及び特定治療(ii))
                        Exit For
                    End If
                Next
                If Is合計行差込み済み Then
                Else
                    'とりあえず末尾に追加
                    Me.m利用者請求書_TMPアップロード用_売上情報データ_リスト.Add(o特定療養費及び特定治療(ii))
                End If
            Next

        End If
        If 0 < o特定入所者サービス費_保険分_施設負担分.Count Then
            ' One total is made per resident. It clones that resident's first row and sums that
            ' resident's rows, and it is placed with that resident.
            s_sumTMS_CSV_特定入所者サービス費_合計(o特定入所者サービス費_保険分_施設負担分)

            ' The side list now holds the detail records followed by the totals. Each item goes
            ' just after the last main-list row of the same resident and then becomes that last
            ' row, so a resident's items keep their side-list order after that resident's other
            ' records. For a resident with no main-list row, the first item goes to the end and
            ' the rest follow it.
            For ii = 0 To o特定入所者サービス費_保険分_施設負担分.Count - 1

                Dim Is合計行差込み済み = False
                For jj = Me.m利用者請求書_TMPアップロード用_売上情報データ_リスト.Count - 1 To 0 Step -1
                    If o特定入所者サービス費_保険分_施設負担分(ii).FK_利用者 = m利用者請求書_TMPアップロード用_売上情報データ_リスト(jj).FK_利用者 Then
                        Is合計行差込み済み = True
                        '同一利用者IDの後に追加
                        Me.m利用者請求書_TMPアップロード用_売上情報データ_リスト.Insert(jj + 1, o特定入所者サービス費_保険分_施設負担分(ii))
                        Exit For
                    End If
                Next
                If Is合計行差込み済み Then
                Else
                    'とりあえず末尾に追加
                    Me.m利用者請求書_TMPアップロード用_売上情報データ_リスト.Add(o特定入所者サービス費_保険分_施設負担分(ii))
                End If

            Next

        End If

        'サービス種類が、admin側とコード上不一致の物を想定して事業所名を付帯情報として入れておく

        For Each itmes As cTMS_売上情報データ In m利用者請求書_TMPアップロード用_売上情報データ_リスト
            ' Support office fields are kept only on records of kind 1 (care insurance) or kind 10
            ' (care detail) whose service type is not in 請求Utility.gLST支援事業者対象外サービス; all other
            ' records get them blanked.
            If 請求Utility.gLST支援事業者対象外サービス.Contains(itmes.サービス種類) _
                    OrElse (1 <> ToInt(itmes.レコード区分, False) AndAlso 10 <> ToInt(itmes.レコード区分, False)) Then
                itmes.支援事業者_事業所番号 = String.Empty
                itmes.支援事業者_事業所名称 = String.Empty
            End If
        Next

        Return 0


    End Function


    ''' <summary>
    ''' Rebuilds the CSV lines from the current records on each call and keeps the result in the
    ''' field.
    ''' </summary>
    Public Function f_MakeTMS_CSVファイル_行イメージ() As List(Of String)

        mアップロード用CSVデータ = f_MakeFrom売上情報データ_リストToCSV行データ_リスト(m利用者請求書_TMPアップロード用_売上情報データ_リスト)
        Return mアップロード用CSVデータ

    End Function
    ''' <summary>
    ''' The first line is the header of quoted field names. Each record then gives one line with the
    ''' same columns in the same order, because both come from GetFields of the same type. Quotes
    ''' inside text are written unchanged, and the reader's splitter allows for that.
    ''' </summary>
    Public Shared Function f_MakeFrom売上情報データ_リストToCSV行データ_リスト(ByVal iTMP_CSVリスト As List(Of cTMS_売上情報データ)) As List(Of String)


        Dim oCSV行データ_リスト As New List(Of String)


        Dim Ic行データ As String = ""
        Dim oField_TMP売上情報() As FieldInfo = GetType(cTMS_売上情報データ).GetFields

        For Each oField In oField_TMP売上情報
            If "" <> Ic行データ Then
                Ic行データ &= ","
            End If
            Ic行データ &= """" & oField.Name & """"
        Next
        oCSV行データ_リスト.Add(Ic行データ)


        For Each oTMP売上情報 In iTMP_CSVリスト

            Ic行データ = ""
            Dim oField_TMP売上情報s() As FieldInfo = oTMP売上情報.GetType.GetFields
            For Each oField In oField_TMP売上情報s

                If "" <> Ic行データ Then
                    Ic行データ &= ","
                End If
                Dim v値 = oField.GetValue(oTMP売上情報)
                If "レコード区分" = oField.Name Then
                    ' The record kind is written as the enum's text from en.enumToString rather
                    ' than as its number.
                    Dim sDestレコード区分 As String = en.enumToString(CType(ToInt(CType(v値, String), False), cTMS_売上情報データ.enレコード区分), True)
                    Ic行データ &= """" & sDestレコード区分 & """"
                ElseIf "サービス種類" = oField.Name Then
                    ' A service type that parses to 0 is written as an empty column; any other
                    ' type is written unquoted as stored, so "01" stays "01".
                    If 0 = ToInt(CType(v値, String), False) Then
                        Ic行データ &= ""
                    Else
                        Dim sDestサービスコード As String = CType(v値, String)
                        Ic行データ &= (sDestサービスコード)
                    End If
                ElseIf "string" = LCase(oField.FieldType.Name) Then
                    Ic行データ &= """" & CType(v値, String) & """"
                ElseIf "int32" = LCase(oField.FieldType.Name) Then
                    If "単位数単価" = oField.Name Then
                        ' Example: 単位数単価 1072 is written as 10.72; other Integer fields are
                        ' written as plain digits.
                        Ic行データ &= Format(CType(v値, Integer) / 100, "#0.00")
                    Else
                        Ic行データ &= (CType(v値, String))
                    End If
                End If
            Next
            oCSV行データ_リスト.Add(Ic行データ)
        Next

        Return oCSV行データ_リスト

    End Function
    ''' <summary>
    ''' Reads CSV lines back into records. The first line must be the header, and each field is
    ''' filled from the column whose header matches its name; a field with no header column keeps
    ''' its default. Nothing, an empty array or a single non-empty line shows a message and returns
    ''' an empty list.
    ''' </summary>
    Public Shared Function f_MakeFromCSV行データListToTMS_売上情報データ_リスト(ByVal iBuf() As String) As List(Of cTMS_売上情報データ)

        Dim o返送_売上情報データ_リスト As New List(Of cTMS_売上情報データ)
        If iBuf Is Nothing OrElse 0 = iBuf.Length _
                OrElse (1 = iBuf.Length AndAlso "" <> iBuf(0)) Then
            MsgBox("データが不正です。")
            Return o返送_売上情報データ_リスト
        End If

        Dim o請求結果_利用者List As New List(Of cデータ_請求_利用者請求書)

        ' The header is split plainly on commas, so header names must not contain commas.
        Dim sAry() As String = Split(iBuf(0), ",")

        For rowIndex = 1 To iBuf.Length - 1


            ' Lines are split on commas outside double quotes. Each data line needs at least as many
            ' columns as the header.
            Dim s1行データAry() As String = f_splitCSV行(iBuf(rowIndex))
            Dim oデータ As New cTMS_売上情報データ
            Dim bit As Boolean = False
            For Each fld In oデータ.GetType.GetFields
                bit = False
                For c = 0 To sAry.Length - 1
                    Dim ss行項目名 As String = sAry(c)
                    ' A value starting with a quote has its first and last characters removed, on
                    ' the assumption that it also ends with one.
                    If "" & """" = Mid(ss行項目名, 1, 1) Then
                        ss行項目名 = Mid(ss行項目名, 2, Len(ss行項目名) - 2)
                    End If
                    If fld.Name = (ss行項目名) Then
                        bit = True
                        Dim ss行データ As String = s1行データAry(c)
                        If "" & """" = Mid(ss行データ, 1, 1) Then
                            ss行データ = Mid(ss行データ, 2, Len(ss行データ) - 2)
                        End If
                        If "int32" = LCase(fld.FieldType.Name) Then
                            If 0 < InStr(ss行項目名, "単位数単価") Then
                                ' Reverses the writer's scaling, so "10.72" becomes 1072; Val
                                ' reads the leading number and ignores trailing text.
                                fld.SetValue(oデータ, CInt(Val(ss行データ) * 100))
                            Else
                                fld.SetValue(oデータ, ToInt(ss行データ, True))
                            End If
                        Else
                            fld.SetValue(oデータ, ss行データ)
                        End If
                        Exit For
                    End If

                Next
                If bit Then
                Else
                End If
            Next
            o返送_売上情報データ_リスト.Add(oデータ)

        Next

        Return o返送_売上情報データ_リスト

    End Function


    ''' <summary>
    ''' Splits one line on commas outside quoted fields and keeps the quotes in the returned pieces,
    ''' which the reader strips. Example: "a,b",1 gives "a,b" with its quotes, then 1. A Nothing
    ''' line is read as empty and gives one empty piece.
    ''' </summary>
    Private Shared Function f_splitCSV行(ByVal iLine As String) As String()
        Dim sLine As String = If(iLine, "")
        Dim oList As New List(Of String)
        Dim inQuote As Boolean = False
        Dim start As Integer = 0
        For i = 0 To sLine.Length - 1
            ' A quote opens a field only at its start and closes it only before a comma or the end,
            ' so a quote inside a text (written unescaped) stays part of it.
            If sLine(i) = """"c AndAlso If(inQuote, i = sLine.Length - 1 OrElse sLine(i + 1) = ","c, i = start) Then
                inQuote = Not inQuote
            ElseIf sLine(i) = ","c AndAlso Not inQuote Then
                oList.Add(sLine.Substring(start, i - start))
                start = i + 1
            End If
        Next
        ' The text after the last outside comma is always added, so n commas outside quotes give
        ' n+1 pieces.
        oList.Add(sLine.Substring(start))
        Return oList.ToArray()
    End Function
    Private Sub s_makeTMS_CSV_様式第七計画費_明細(ByVal ioアップロード用CSVデータ_リスト As List(Of cTMS_売上情報データ), _
                                                               ByVal iOrgTMS_データ As cTMS_売上情報データ, _
                                                               ByVal i1行分データ As cデータ_請求_利用者請求書.c請求_1行分_データ)


    End Sub
    Private Sub s_makeTMS_CSV_医療訪問看護_明細(ByVal io医療分データ_リスト As List(Of cTMS_売上情報データ), _
                                                               ByVal iOrgTMS_データ As cTMS_売上情報データ, _
                                                               ByVal i1行分データ As cデータ_請求_利用者請求書.c請求_1行分_データ)
        With Me

        End With
    End Sub
    Private Sub s_sumTMS_CSV_医療訪問看護_合計(ByVal io医療分データ_リスト As List(Of cTMS_売上情報データ))

        With Me

        End With
    End Sub
    ''' <summary>
    ''' True only when the row has attached service data and its food or housing class is not 対象外.
    ''' </summary>
    Private Function is付帯サービスは特定入所者サービス費の食費_居住費(ByVal i付帯サービス As cデータ_請求_利用者請求書.c請求_1行分_データ) As Boolean

        With Me
            If i付帯サービス.TMS_付帯または居住サービス Is Nothing _
                    OrElse i付帯サービス._pあさひ荘請求書専用_特定入所者情報_区分 = cデータ_登録_保険外サービス.en居住費または食費.対象外 Then
                '付帯
                Return False
            Else
                Return True
            End If
        End With

    End Function

    ''' <summary>
    ''' Adds one special residential record per transmission entry of the resident; a resident
    ''' without that list adds nothing.
    ''' </summary>
    Private Sub s_makeTMS_CSV_特定入所者サービス費_特定入所者サービス費から(ByVal io特定入所者サービス費_リスト As List(Of cTMS_売上情報データ), _
                                                              ByVal i請求_利用者データ As cデータ_請求_利用者請求書, _
                                                              ByVal iOrgTMS_データ As cTMS_売上情報データ)

        If i請求_利用者データ.TMS_特定入所者サービス費_リスト Is Nothing Then
            Exit Sub
        End If

        For Each i特定入所者情報 As c伝送データ_11_特定入所者情報 In i請求_利用者データ.TMS_特定入所者サービス費_リスト

            Dim o特定入所者サービス費_保険分 As cTMS_売上情報データ = cTMS_売上情報データ.Clone(iOrgTMS_データ)
            With o特定入所者サービス費_保険分
                .レコード区分 = CType(cTMS_売上情報データ.enレコード区分.特定入所者サービス費, String)
                ' The service type is the first two characters of the item code, and it also picks
                ' the company office.
                .サービス種類 = Mid(i特定入所者情報.項番09_サービス項目コード, 1, 2)
                .コード = i特定入所者情報.項番09_サービス項目コード    '9010111
                '施設版データとして上げる サービス種別自社コード
                Dim oサービス提供事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(Mid(.コード, 1, 2)))
                .FK_事業所 = oサービス提供事業所.PK_サービス事業者
                .事業所番号 = oサービス提供事業所.事業所番号

                .名称 = f_get特定入所者サービス費_サービス名称(.コード)
                .単位数単価 = i特定入所者情報.項番10_費用単価 * 100
                'データ上値段は項番12と11に分かれている。事実上項番12のみで良いだろう
                .回数 = i特定入所者情報.項番12_日数
                .費用総額 = i特定入所者情報.項番16_費用額
                .保険請求額 = i特定入所者情報.項番17_保険分請求額
                .公費負担額 = i特定入所者情報.項番18_公費1負担額 + i特定入所者情報.項番19_公費2負担額 + i特定入所者情報.項番20_公費3負担額
                .利用者負担額 = i特定入所者情報.項番21_利用者負担額
                .利用者分総額 = .利用者負担額

                ' Example: 30 days at a facility food price of 1,445 and a cost unit price of
                ' 1,380 give 30 × 65 = 1,950.
                .特定入所者サービス費施設負担額 = .回数 * (i特定入所者情報.利用者請求書計算用_食費_施設単価 - i特定入所者情報.項番10_費用単価)

                ' Set explicitly because Clone does not copy properties; the reduction distributor
                ' filters records on these flags.
                .[_Is短期系] = i請求_利用者データ.Isサービス種類_短期系
                .[_Is入所系] = i請求_利用者データ.Isサービス種類_入所系

            End With

            io特定入所者サービス費_リスト.Add(o特定入所者サービス費_保険分)
        Next

    End Sub
    ''' <summary>
    ''' Builds, or finds, the side-list record for one food or housing row. Missing attached service
    ''' data is replaced by an empty instance.
    ''' </summary>
    Private Sub s_makeTMS_CSV_特定入所者サービス費_第4段階か限度額以下(ByVal io特定入所者サービス費_リスト As List(Of cTMS_売上情報データ), _
                                                              ByVal iOrgTMS_データ As cTMS_売上情報データ, _
                                                                ByVal i1行分データ As cデータ_請求_利用者請求書.c請求_1行分_データ)
        Dim i付帯_保険外サービス As cデータ_請求_利用者請求書.c付帯_保険外サービス_データ = i1行分データ.TMS_付帯または居住サービス
        If i付帯_保険外サービス Is Nothing Then
            i付帯_保険外サービス = New cデータ_請求_利用者請求書.c付帯_保険外サービス_データ
        End If

        Dim o特定入所者サービス費_保険内 As cTMS_売上情報データ = cTMS_売上情報データ.Clone(iOrgTMS_データ)
        With o特定入所者サービス費_保険内
            .レコード区分 = en.enumToString(cTMS_売上情報データ.enレコード区分.特定入所者サービス費, True)

            ' Code template: food ends in 11, and housing ends in 21 to 24 by room type.
            If i付帯_保険外サービス._p介護保険算定区分_食費または居住費 = cデータ_登録_保険外サービス.en居住費または食費.食費 Then
                .コード = "{0}11"
            ElseIf i付帯_保険外サービス._p介護保険算定区分_食費または居住費 = cデータ_登録_保険外サービス.en居住費または食費.居住費 Then
                If i付帯_保険外サービス.介護保険算定区分 = cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室 Then
                    .コード = "{0}21"
                ElseIf i付帯_保険外サービス.介護保険算定区分 = cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室的多床室 Then
                    .コード = "{0}22"
                ElseIf i付帯_保険外サービス.介護保険算定区分 = cデータ_登録_保険外サービス.en居住費または食費_詳細.個室 Then
                    .コード = "{0}23"
                ElseIf i付帯_保険外サービス.介護保険算定区分 = cデータ_登録_保険外サービス.en居住費または食費_詳細.多床室 Then
                    .コード = "{0}24"
                End If
            End If
            .サービス種類 = i付帯_保険外サービス.サービス種類
            ' {0} is filled with the service type, so type "21" with food gives "2111".
            .コード = String.Format(.コード, i付帯_保険外サービス.サービス種類)
            .名称 = f_get特定入所者サービス費_サービス名称(.コード)
            Dim oサービス提供事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(i付帯_保険外サービス.サービス種類))

            .FK_事業所 = oサービス提供事業所.PK_サービス事業者
            .事業所番号 = oサービス提供事業所.事業所番号


            .回数 = i付帯_保険外サービス.個数
            .単位数単価 = i付帯_保険外サービス.単価 * 100
            .限度額超過分金額 = 0
            .社福軽減分 = 0
            .費用総額 = i付帯_保険外サービス.金額
            .利用者負担額 = i1行分データ.あさひ荘請求書専用_特定入所者情報_利用者負担額
            .公費負担額 = i1行分データ.あさひ荘請求書専用_保険分公費調整後の利用者負担額
            ' The insurance part is what remains of the cost after the user and public parts, e.g.
            ' 43,350 - 11,700 - 0 = 31,650.
            .保険請求額 = .費用総額 - .利用者負担額 - .公費負担額
            .公費本人負担額 = 0
            .利用者分総額 = .利用者負担額
        End With

        ' If a record with the same resident, code and unit price is already in the side list, it
        ' is reused and the new one is dropped, so the amounts computed above are not added a
        ' second time.
        Dim Is重複対応済み As Boolean = False
        For Each item As cTMS_売上情報データ In io特定入所者サービス費_リスト
            If (item.FK_利用者 = o特定入所者サービス費_保険内.FK_利用者) _
                    AndAlso (item.コード = o特定入所者サービス費_保険内.コード) _
                    AndAlso (item.単位数単価 = o特定入所者サービス費_保険内.単位数単価) Then
                o特定入所者サービス費_保険内 = item
                Is重複対応済み = True
                Exit For
            End If
        Next

        If Not Is重複対応済み Then
            io特定入所者サービス費_リスト.Add(o特定入所者サービス費_保険内)
        End If

        With o特定入所者サービス費_保険内
            ' The template's stage text loses 第 and is parsed. A result of 1 to 3 records a
            ' facility burden of count × (facility price - unit price). Any other result turns the
            ' record back into a 付帯 record with the raw service code, minus a leading non-digit,
            ' and its registered name.
            Dim str対象年月日_取得用 As String = Replace(iOrgTMS_データ.利用者負担段階, "第", "")
            If 1 <= ToInt(str対象年月日_取得用, False) AndAlso ToInt(str対象年月日_取得用, False) <= 3 Then
                .特定入所者サービス費施設負担額 = i付帯_保険外サービス.個数 * (i付帯_保険外サービス.施設で定めた単価 - i付帯_保険外サービス.単価)
            Else
                .レコード区分 = en.enumToString(cTMS_売上情報データ.enレコード区分.付帯, True)
                .コード = i付帯_保険外サービス.保険外サービスコード
                If Is全部数字(Mid(.コード, 1, 1)) Then
                Else
                    .コード = Mid(.コード, 2)
                End If
                .名称 = i付帯_保険外サービス.サービス名称
            End If

        End With

    End Sub
    ''' <summary>
    ''' Looks up the name for the billing month under "59" followed by the given code, so "2111"
    ''' becomes "592111"; the unit count returned with it is not used.
    ''' </summary>
    Private Function f_get特定入所者サービス費_サービス名称(ByVal iCode4 As String) As String

        Dim s4桁区分 As String = "59" & iCode4
        Dim s名称 As String = ""
        Dim int単位数 As Integer = 0
        ServiceCodeManager.GetKaigoMasterNameAndTanniSu(cデータ_請求_利用者請求書.請求対象年月, s4桁区分, s名称, int単位数)
        Return s名称

    End Function
    ''' <summary>
    ''' Spreads one food or housing social welfare reduction row over the resident's side-list
    ''' records and returns True, so the caller skips the row. Any other row type returns False and
    ''' changes nothing.
    ''' </summary>
    Private Function f_do特定入所者サービス費の社福軽減分を按分する( _
                                                        ByVal io特定入所者サービス費_リスト As List(Of cTMS_売上情報データ), _
                                                        ByVal iFK_利用者 As String, _
                                                        ByVal i1行データ As cデータ_請求_利用者請求書.c請求_1行分_データ, _
                                                        ByVal iサービス種類_短期系 As Boolean, _
                                                        ByVal iサービス種類_入所系 As Boolean _
                                            ) As Boolean

        Dim is食費 As Boolean = i1行データ.あさひ荘請求書専用_行データ_タイプ = cデータ_請求_利用者請求書.en行データ_タイプ.社会福祉減額分_食費
        Dim is居住費 As Boolean = (i1行データ.あさひ荘請求書専用_行データ_タイプ = cデータ_請求_利用者請求書.en行データ_タイプ.社会福祉減額分_居住費)
        If Not (is食費 OrElse is居住費) Then Return False


        ' The reduction row's amount is negative, so its absolute value is the amount to spread;
        ' 補足情報 holds the rate in percent.
        Dim int減額分 As Integer = Math.Abs(i1行データ.利用者負担額)
        Dim int軽減率 As Integer = ToInt(i1行データ.補足情報, False)

        Dim o1行データ_Selected_FirstFind As cTMS_売上情報データ = Nothing
        For Each o1行データ In io特定入所者サービス費_リスト
            With o1行データ
                If iFK_利用者 = .FK_利用者 Then
                    '利用者が対象
                Else
                    Continue For
                End If
                ' Food reductions go only to codes whose third and fourth characters are "11", and
                ' housing reductions only to the other codes. A record must also match the
                ' resident's short-stay or residential service flag.
                If is食費 Then
                    If "11" = Mid(.コード, 3, 2) Then
                        '食費
                    Else
                        Continue For
                    End If
                End If
                If is居住費 AndAlso "11" = Mid(.コード, 3, 2) Then
                    '居住費の場合、食費はパス
                    Continue For
                End If
                '1行データがサービス種類が対象かをチェック（短期系・入所系）
                If iサービス種類_短期系 AndAlso .[_Is短期系] Then
                ElseIf iサービス種類_入所系 AndAlso .[_Is入所系] Then
                Else
                    Continue For
                End If

            End With

            If o1行データ_Selected_FirstFind Is Nothing Then
                o1行データ_Selected_FirstFind = o1行データ
            End If
            ' Each record's share is its user burden times the rate, truncated: e.g. 11,700 × 25 /
            ' 100 = 2,925. A share larger than what is left is not applied.
            Dim int軽減額 As Integer = Fix(o1行データ.利用者負担額 * int軽減率 / 100)
            If int軽減額 <= int減額分 Then
                o1行データ.社福軽減分 = int軽減額
                o1行データ.利用者分総額 -= int軽減額
                int減額分 -= int軽減額
            Else
                '割り切れずに最後に端数の発生
                '尚、来ない想定とする
            End If

        Next

        ' Any remainder left after all records goes to the first matching record. With no match
        ' nothing is applied, yet True is still returned.
        If 0 < int減額分 AndAlso o1行データ_Selected_FirstFind IsNot Nothing Then
            '割り切れず、保険対象サービスに有った場合最初の行に割り当てておく
            '尚、来ない想定とする

            With o1行データ_Selected_FirstFind
                .社福軽減分 += int減額分
                .利用者分総額 -= int減額分
            End With
        End If
        Return True

    End Function
    ''' <summary>
    ''' Moves a public-expense self-payment row's amount, in list order, out of the resident's
    ''' public-expense parts into their self-payment parts, and returns True so the caller skips the
    ''' row.
    ''' </summary>
    Private Function f_do特定入所者サービス費の公費本人負担分を按分する( _
                                                        ByVal io特定入所者サービス費_リスト As List(Of cTMS_売上情報データ), _
                                                        ByVal iFK_利用者 As String, _
                                                        ByVal i1行データ As cデータ_請求_利用者請求書.c請求_1行分_データ _
                                            ) As Boolean

        Dim is公費本人 As Boolean = i1行データ.あさひ荘請求書専用_行データ_タイプ = cデータ_請求_利用者請求書.en行データ_タイプ.特定入所者サービス費_公費本人負担分
        If Not (is公費本人) Then Return False

        Dim int削減額 As Integer = i1行データ.利用者負担額
        For Each o1xxxx As cTMS_売上情報データ In io特定入所者サービス費_リスト
            Dim oサービス As cTMS_売上情報データ = o1xxxx
            If iFK_利用者 = oサービス.FK_利用者 Then
                '利用者が対象

                Dim int当該人の公費本人負担額 As Integer = Math.Min(oサービス.公費負担額, int削減額)
                int削減額 -= int当該人の公費本人負担額
                oサービス.公費本人負担額 = int当該人の公費本人負担額
                oサービス.公費負担額 -= oサービス.公費本人負担額
                ' The moved amount is added to the user total, since the resident now pays it.
                oサービス.利用者分総額 += oサービス.公費本人負担額

            Else
                Continue For
            End If
        Next

        Return True

    End Function
    ''' <summary>
    ''' One total per resident; fields that are not reset here keep that resident's first row's values.
    ''' </summary>
    Private Sub s_sumTMS_CSV_特定入所者サービス費_合計(ByVal io特定入所者サービス費_リスト As List(Of cTMS_売上情報データ))

        If 0 = io特定入所者サービス費_リスト.Count Then
            Exit Sub
        End If


        Dim o合計_リスト As New List(Of cTMS_売上情報データ)

        ' Totals are keyed on the resident key, and the first record of each resident seeds that
        ' resident's total.
        For Each o行 As cTMS_売上情報データ In io特定入所者サービス費_リスト
            Dim o明細 As cTMS_売上情報データ = o行
            Dim oTMS合計 As cTMS_売上情報データ = o合計_リスト.Find(Function(x) x.FK_利用者 = o明細.FK_利用者)
            If oTMS合計 Is Nothing Then
                oTMS合計 = cTMS_売上情報データ.Clone(o明細)
                With oTMS合計
                    .費用総額 = 0
                    .利用者負担額 = 0
                    .保険請求額 = 0
                    .公費負担額 = 0
                    .公費本人負担額 = 0
                    .制度３軽減分 = 0
                    .利用者分総額 = 0
                End With
                o合計_リスト.Add(oTMS合計)
            End If
            With oTMS合計
                .費用総額 += o明細.費用総額
                .利用者負担額 += o明細.利用者負担額
                .保険請求額 += o明細.保険請求額
                .公費負担額 += o明細.公費負担額
                .公費本人負担額 += o明細.公費本人負担額
                .制度３軽減分 += o明細.制度３軽減分
                .利用者分総額 += o明細.利用者分総額
            End With
        Next

        ' Totals are appended after all detail records, so the list then holds both, and the
        ' caller inserts both into the main list.
        io特定入所者サービス費_リスト.AddRange(o合計_リスト)

    End Sub
    ''' <summary>
    ''' Adds one record when the resident has an over-30-days schedule; its whole cost is user
    ''' burden with count 1.
    ''' </summary>
    Private Sub s_setTMS_CSV_ショートステイ30日超分(ByVal io売上情報データ_リスト As List(Of cTMS_売上情報データ), _
                                                    ByVal i利用者請求書_データ As cデータ_請求_利用者請求書, _
                                                    ByVal iOrgTMS_データ As cTMS_売上情報データ)

        With i利用者請求書_データ
            If .Is30日超スケジュールあり = False Then
                Exit Sub
            End If

            Dim oTMS_30日超 As cTMS_売上情報データ = cTMS_売上情報データ.Clone(iOrgTMS_データ)
            With oTMS_30日超
                .レコード区分 = en.enumToString(cTMS_売上情報データ.enレコード区分.ショートステイ30日超, True)
                .サービス種類 = i利用者請求書_データ.TMS_30日超スケジュール_サービス種類
                Dim oサービス提供事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(i利用者請求書_データ.TMS_30日超スケジュール_サービス種類))

                .FK_事業所 = oサービス提供事業所.PK_サービス事業者
                .事業所番号 = oサービス提供事業所.事業所番号
                .名称 = "30日超過分"
                .請求単位数 = i利用者請求書_データ.短期_30日超スケジュール_合計単位数
                .単位数単価 = i利用者請求書_データ.短期_30日超スケジュール_計算用単価
                .費用総額 = i利用者請求書_データ.短期_30日超スケジュール_自費負担額
                .回数 = 1
                .利用者負担額 = .費用総額
                .利用者分総額 = .利用者負担額
            End With

            io売上情報データ_リスト.Add(oTMS_30日超)

        End With

    End Sub
    ''' <summary>
    ''' Adds a 特別療養費 record and a 特定治療 record, each only when its total row is present, each with
    ''' count 1 and its amounts taken from that total row.
    ''' </summary>
    Private Sub s_setTMS_CSV_老健版_特別療養費と特定治療(ByVal io売上情報データ_リスト As List(Of cTMS_売上情報データ), _
                                                         ByVal i1行データ As cデータ_請求_利用者請求書.c請求_1行分_データ, _
                                                         ByVal iOrgTMS_データ As cTMS_売上情報データ)

        If Not (i1行データ.TMS_特別療養費_合計行 Is Nothing) Then

            With i1行データ.TMS_特別療養費_合計行
                Dim o特別療養費_合計行 As cデータ_特別療養費 = i1行データ.TMS_特別療養費_合計行
                Dim oTMS特別療養費 As cTMS_売上情報データ = cTMS_売上情報データ.Clone(iOrgTMS_データ)
                With oTMS特別療養費
                    .レコード区分 = en.enumToString(cTMS_売上情報データ.enレコード区分.特別療養費, True)
                    ' The type is converted from an over-30-days type to the standard type, and a
                    ' short-stay total type is cut to its first two characters before the office
                    ' lookup.
                    .サービス種類 = 特別療養費と特定治療.Convert療養費_30日超to標準サービス種類コード(o特別療養費_合計行._pサービス種類)
                    If 特別療養費と特定治療.Is療養費_短期合計サービス種類コード(.サービス種類) Then
                        .サービス種類 = Left(.サービス種類, 2)
                    End If
                    Dim oサービス提供事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(.サービス種類))

                    .FK_事業所 = oサービス提供事業所.PK_サービス事業者
                    .事業所番号 = oサービス提供事業所.事業所番号
                    .名称 = "特別療養費"
                    .請求単位数 = o特別療養費_合計行._p合計_保険分_単位数X回数
                    ' Multiplied by 100 to match the stored price format.
                    .単位数単価 = o特別療養費_合計行._p保険単価 * 100
                    .費用総額 = o特別療養費_合計行._p合計_費用総額
                    .回数 = 1
                    .保険請求額 = o特別療養費_合計行._p合計_保険分_請求額
                    .公費負担額 = o特別療養費_合計行._p合計_公費1_請求額 + o特別療養費_合計行._p合計_公費2_請求額 + o特別療養費_合計行._p合計_公費3_請求額
                    .公費本人負担額 = o特別療養費_合計行._p合計_公費1_本人負担額 + o特別療養費_合計行._p合計_公費2_本人負担額 + o特別療養費_合計行._p合計_公費3_本人負担額
                    .利用者負担額 = o特別療養費_合計行._p合計_利用者負担額
                    .利用者分総額 = .利用者負担額 + .公費本人負担額 - (.社福軽減分 - .制度３軽減分)
                End With

                io売上情報データ_リスト.Add(oTMS特別療養費)
            End With
        End If

        If Not (i1行データ.TMS_特定治療_合計行 Is Nothing) Then

            With i1行データ.TMS_特定治療_合計行
                Dim o特定治療_合計行 As cデータ_特定治療 = i1行データ.TMS_特定治療_合計行
                Dim oTMS特定治療 As cTMS_売上情報データ = cTMS_売上情報データ.Clone(iOrgTMS_データ)
                With oTMS特定治療
                    .レコード区分 = en.enumToString(cTMS_売上情報データ.enレコード区分.特定治療, True)
                    .サービス種類 = 特別療養費と特定治療.Convert療養費_30日超to標準サービス種類コード(o特定治療_合計行._pサービス種類)
                    If 特別療養費と特定治療.Is療養費_短期合計サービス種類コード(.サービス種類) Then
                        .サービス種類 = Left(.サービス種類, 2)
                    End If
                    Dim oサービス提供事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(.サービス種類))

                    .FK_事業所 = oサービス提供事業所.PK_サービス事業者
                    .事業所番号 = oサービス提供事業所.事業所番号
                    .名称 = "特定治療"
                    .請求単位数 = o特定治療_合計行._p合計_保険分_単位数X回数
                    .単位数単価 = o特定治療_合計行._p保険単価 * 100
                    .費用総額 = o特定治療_合計行._p合計_費用総額

                    .回数 = 1
                    .保険請求額 = o特定治療_合計行._p合計_保険分_請求額
                    .公費負担額 = o特定治療_合計行._p合計_公費1_請求額 + o特定治療_合計行._p合計_公費2_請求額 + o特定治療_合計行._p合計_公費3_請求額
                    .公費本人負担額 = o特定治療_合計行._p合計_公費1_本人負担額 + o特定治療_合計行._p合計_公費2_本人負担額 + o特定治療_合計行._p合計_公費3_本人負担額
                    .利用者負担額 = o特定治療_合計行._p合計_利用者負担額
                    .利用者分総額 = .利用者負担額 + .公費本人負担額 - (.社福軽減分 - .制度３軽減分)
                End With

                io売上情報データ_リスト.Add(oTMS特定治療)
            End With
        End If

    End Sub

End Class
