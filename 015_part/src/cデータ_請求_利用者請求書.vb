''' <summary>
''' A resident's invoice (利用者請求書) of a month: its lines and the provider's details.
''' The billing calculation fills it; the invoice prints, CSVs and uploads read it.
''' </summary>
Public Class cデータ_請求_利用者請求書

    ''' <summary>
    ''' A row's あさひ荘請求書専用_行データ_タイプ field uses this enum, and 通常 is its first member with value 0, so
    ''' a new row starts as 通常 until it is set.
    ''' </summary>
    Public Enum en行データ_タイプ
        通常
        社会福祉減額分_食費
        社会福祉減額分_居住費
        特定入所者サービス費_公費本人負担分
    End Enum

    '■ The month and the provider are the same for every invoice of one run.
    Public Shared 請求対象年月 As Date
    ''' <summary>
    ''' Being Shared, these fields exist once for the class, so assigning one through any invoice
    ''' changes what every other invoice reads.
    ''' </summary>
    Public Shared サービス提供_事業所番号 As String = ""
    Public Shared サービス提供_事業所名称 As String = ""
    Public Shared サービス提供_所在地 As String = ""
    Public Shared サービス提供_所在地_郵便番号 As String = ""
    Public Shared サービス提供_連絡先_電話番号 As String = ""

    ''' <summary>
    ''' Find matches an invoice on this key together with the stay kind, 保険者番号 and 被保険者番号, so one
    ''' resident can have separate invoices per stay kind or insurance.
    ''' </summary>
    Public FK_利用者 As String = ""
    Public 氏名 As String = ""
    Public 氏名_カナ As String = ""
    Public 保険者番号 As String = ""
    Public 被保険者番号 As String = ""
    Public 介護度 As String = ""
    Public 保険証_給付率 As Integer
    Public 特定入所者_第n段階 As Integer
    Public Is償還払い As Boolean
    Public Is通所リハ_あり As Boolean
    ''' <summary>
    ''' Each of the three Isサービス種類_ properties compares this value with a single member, so at most
    ''' one of them is true, and any other value leaves all three false.
    ''' </summary>
    Public 請求_入所または短期または通所_指定 As cデータ_請求手順_利用者別.en請求_スケジュール読込み指定
    Public 請求_お支払い方法 As String = ""
    Public 請求書送付先_郵便番号 As String = ""
    Public 請求書送付先_住所1 As String = ""
    Public 請求書送付先_住所2 As String = ""
    Public 請求書送付先_宛名 As String = ""
    Public 支援事業者_事業所番号 As String = ""
    Public 支援事業者_事業所名称 As String = ""

    ''' <summary>
    ''' These lists are created with the object, so they start empty rather than Nothing, and the
    ''' third holds rows of the same type as the first.
    ''' </summary>
    Public 行ごとの請求データ_リスト As New List(Of c請求_1行分_データ)
    Public 付帯_保険外サービス_リスト As New List(Of c付帯_保険外サービス_データ)
    Public 施設専用フォーマット明細行リスト As New List(Of c請求_1行分_データ)
    ''' <summary>
    ''' Starts at -1, which no element of 施設専用フォーマット明細行リスト can have as an index.
    ''' </summary>
    Public 施設専用フォーマット明細行リスト中の介護保険合計行Idx As Integer = -1
    Public 施設専用フォーマット_1ページ当たりの最大明細行数 As Integer

    '■ Days of use, index 1 to 31 (a day with use holds a value above 0).
    Public 入所系_サービス利用日リスト(31) As Integer
    Public 短期系_サービス利用日リスト(31) As Integer
    Public 通所系_サービス利用日リスト(31) As Integer
    ''' <summary>
    ''' Unlike the three lists above, it holds a String for each day rather than an Integer.
    ''' </summary>
    Public 短期系30日超_サービス利用日リスト(31) As String

    Public 合計_請求額 As Integer
    Public 合計_利用者負担額_保険請求分 As Integer
    Public 合計_利用者負担額_全額自費分 As Integer
    Public 合計_利用者_保険外課金分 As Integer
    Public 合計_利用者_付帯サービス As Integer
    Public 公費請求額 As Integer
    Public 公費本人負担額 As Integer
    Public 負担軽減額_社会福祉法人 As Integer
    Public 負担軽減額_全サービス種類 As Integer
    Public 負担軽減額_訪問介護 As Integer
    Public 特定入所者_保険分と公費分_食費 As Integer
    Public 特定入所者_保険分と公費分_居住費 As Integer
    Public 医療費控除額 As Integer
    Public 食費_医療費控除対象_特定入所者以外(2) As Integer
    Public Debug検証用_FCフォーマット明細行の利用者負担額_合計 As Integer
    Public エラー情報_請求金額_明細と合計の不一致 As String = ""

    '■ Short stays beyond 30 days (charged in full to the resident).
    Public Is30日超スケジュールあり As Boolean
    Public TMS_30日超スケジュール_サービス種類 As String = ""
    Public 短期_30日超スケジュール_合計単位数 As Integer
    Public 短期_30日超スケジュール_処遇改善加算合計単位数 As Integer
    Public 短期_30日超スケジュール_計算用単価 As Decimal
    Public 短期_30日超スケジュール_自費負担額 As Integer

    Public TMS_有効フラグ As Boolean
    Public TMS_申請区分 As String = ""
    Public TMS_実績状態 As String = ""
    ''' <summary>
    ''' Unlike the lists above, this one is not created with New, so it is Nothing until assigned
    ''' and must be checked before use.
    ''' </summary>
    Public TMS_特定入所者サービス費_リスト As List(Of c伝送データ_11_特定入所者情報)

    Public ReadOnly Property Isサービス種類_入所系 As Boolean
        Get
            Return 請求_入所または短期または通所_指定 = cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.入所のみ
        End Get
    End Property
    Public ReadOnly Property Isサービス種類_短期系 As Boolean
        Get
            Return 請求_入所または短期または通所_指定 = cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.短期のみ
        End Get
    End Property
    Public ReadOnly Property Isサービス種類_通所系 As Boolean
        Get
            Return 請求_入所または短期または通所_指定 = cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.通所のみ
        End Get
    End Property

    ''' <summary>The service kind of the invoice: that of its first care row, else of its first extra service.</summary>
    Public Function getサービス種類_請求データの区分から() As String
        ' The two loops run one after the other, so a care total row anywhere in the list wins
        ' over an extra-service row placed before it, and each loop takes the first match in list
        ' order.
        For Each l As c請求_1行分_データ In 行ごとの請求データ_リスト
            If l.TMS_介護保険_別表_合計行 IsNot Nothing Then Return l.TMS_介護保険_別表_合計行.strサービス種類
        Next
        For Each l As c請求_1行分_データ In 行ごとの請求データ_リスト
            If l.TMS_付帯または居住サービス IsNot Nothing Then Return l.TMS_付帯または居住サービス.サービス種類
        Next
        ' With neither kind of row, the over-30-day short-stay kind is returned, which is ""
        ' unless it was assigned.
        Return TMS_30日超スケジュール_サービス種類
    End Function

    ''' <summary>The invoice of the calculated resident (same resident, stay kind and insurance), or Nothing.</summary>
    Public Shared Function Find(ByVal i利用者 As I利用者請求書_データ, ByVal iList As List(Of cデータ_請求_利用者請求書)) As cデータ_請求_利用者請求書
        ' A Nothing list gives Nothing instead of a lookup.
        If iList Is Nothing Then Return Nothing
        ' List.Find returns the first invoice, in list order, whose four fields all equal the
        ' resident's, or Nothing when none matches.
        Return iList.Find(Function(s) s.FK_利用者 = i利用者._FK_利用者 AndAlso
                              s.請求_入所または短期または通所_指定 = i利用者._請求_入所または短期または通所_指定 AndAlso
                              s.保険者番号 = i利用者._保険者番号 AndAlso s.被保険者番号 = i利用者._被保険者番号)
    End Function

    Public Class c請求_1行分_データ
        Public 見出し明細情報区分 As en.利用者請求書_見出し明細情報区分
        Public 明細または合計 As en.利用者請求書_行区分
        Public あさひ荘請求書専用_行データ_タイプ As en行データ_タイプ
        Public サービス名称 As String = ""
        Public DB共有用_orgサービス名称 As String = ""
        Public 補足情報 As String = ""
        Public 合成後の保険外サービスコード_CSV一覧出力用 As String = ""
        Public 単位 As Integer
        Public 回数 As Integer
        Public 請求単位数 As Integer
        Public 単位数単価 As Decimal
        Public 保険請求額 As Integer
        Public 利用者負担額 As Integer
        Public 利用者負担額_保険対象分 As Integer
        Public Is回数を印刷しない As Boolean
        Public Is単価は都度指定 As Boolean
        Public 保険外サービス用_課金単位 As en.保険外サービス_課金単位
        Public 保険外サービス用_課金時間 As Integer
        Public 保険外サービス用_刻み単位 As Integer
        Public あさひ荘請求書専用_保険分公費調整後の利用者負担額 As Integer
        Public あさひ荘請求書専用_特定入所者情報_単価 As Integer
        Public あさひ荘請求書専用_特定入所者情報_利用者負担額 As Integer
        ''' <summary>
        ''' getサービス種類_請求データの区分から checks this field before TMS_付帯または居住サービス, so a row holding both
        ''' counts as a care row.
        ''' </summary>
        Public TMS_介護保険_別表_合計行 As cV4_請求_基本
        Public TMS_特別療養費_合計行 As cデータ_特別療養費
        Public TMS_特定治療_合計行 As cデータ_特定治療
        Public TMS_付帯または居住サービス As c付帯_保険外サービス_データ
        Public TMS_介護保険_処遇改善加算などの超過分_合計単位数 As Integer
        Public TMS_社福軽減_介護保険_負担額分 As Integer
        Public TMS_社福軽減_食費_負担額分 As Integer
        Public TMS_社福軽減_居住費_負担額分 As Integer
        Public TMS_訪問介護軽減_負担額分 As Integer
        Public TMS_給付率軽減_介護保険_負担額分 As Integer

        ''' <summary>Food or accommodation, when the row is an extra service counted by the care insurance.</summary>
        Public ReadOnly Property _pあさひ荘請求書専用_特定入所者情報_区分 As cデータ_登録_保険外サービス.en居住費または食費
            Get
                ' A row with no extra service is 対象外, so the property never reads through a
                ' Nothing reference.
                If TMS_付帯または居住サービス Is Nothing Then Return cデータ_登録_保険外サービス.en居住費または食費.対象外
                Return TMS_付帯または居住サービス._p介護保険算定区分_食費または居住費
            End Get
        End Property
    End Class

    Public Class c付帯_保険外サービス_データ
        Public サービス種類 As String = ""
        Public 保険外サービスコード As String = ""
        Public サービス名称 As String = ""
        Public コメント As String = ""
        Public 介護保険算定区分 As cデータ_登録_保険外サービス.en居住費または食費_詳細
        Public 単価 As Integer
        Public 施設で定めた単価 As Integer
        Public 個数 As Integer
        Public 金額 As Integer
        ''' <summary>Days charged, index 1 to 31.</summary>
        Public 適用日List(31) As Boolean

        Public ReadOnly Property _p介護保険算定区分_食費または居住費 As cデータ_登録_保険外サービス.en居住費または食費
            Get
                ' Cases are tested in order, so 対象外 is settled first. The rest is split by the
                ' enum's order: each detail value at or above 個室 is 居住費 and every other one is 食費,
                ' so a new detail value is classed by where it sits.
                Select Case 介護保険算定区分
                    Case cデータ_登録_保険外サービス.en居住費または食費_詳細.対象外
                        Return cデータ_登録_保険外サービス.en居住費または食費.対象外
                    Case Is >= cデータ_登録_保険外サービス.en居住費または食費_詳細.個室
                        Return cデータ_登録_保険外サービス.en居住費または食費.居住費
                    Case Else
                        Return cデータ_登録_保険外サービス.en居住費または食費.食費
                End Select
            End Get
        End Property
    End Class
End Class
