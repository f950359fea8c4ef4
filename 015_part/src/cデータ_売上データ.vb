' Turns a month's user invoice data into flat sales records (c売上データ) for report output. The
' constructor stores its inputs and runs f_create_売上データ at once. That method first finds, for each
' user and billing kind, the care level on the last qualifying day of the month. It then clones
' one base record per invoice into one record per billable line, routed by line kind. Food and
' residence records for special residents are gathered in a side list, adjusted by later reduction
' lines, summed, and inserted after each user's other records. Results are exposed through four
' lists that share the same record objects, plus the public dictionary of users who received a
' social-welfare reduction.
Imports FCLib
Imports FCLib.fc
''' --------------------------------------------------------------------
''' <summary>
'''     売上データクラス </summary>
''' --------------------------------------------------------------------
Public Class cデータ_売上データ

#Region "内部クラス"

    ''' --------------------------------------------------------------------
    ''' <summary>
    '''     売上データクラス -1行分- </summary>
    ''' --------------------------------------------------------------------
    Public Class c売上データ
        ''' <summary>
        ''' Callers store this value in レコード区分 as a string through en.enumToString and read it back
        ''' with fc.ToInt. Other code compares those integers directly with 1, 6, 7, 8, 9 and 10, so
        ''' renumbering a member changes how records are routed, blanked and filtered.
        ''' </summary>
        Public Enum enレコード区分
            不明 = 0 '<--注意：ケース文に無条件に引っかかるようにするため
            介護保険 = 1
            特定入所者サービス費 = 2
            特定治療 = 3
            特別療養費 = 4
            医療 = 5
            付帯 = 6
            保険外 = 7
            居住 = 8
            ショートステイ30日超 = 9
            介護保険_明細 = 10
            医療_明細 = 11
            医療費控除額 = 12
        End Enum

        ''' <summary>
        ''' The fields from here down to 計画単位数 describe the user, the invoice and the day counts.
        ''' f_create_売上データ fills them once in a per-invoice base record, and Clone copies them into
        ''' every line record of that invoice.
        ''' </summary>
        Public FK_利用者 As String
        Public 利用者名 As String
        Public 利用者カナ名 As String
        Public 性別 As String
        Public 生年月日 As Date
        Public 年齢 As Integer
        Public 対象年月 As Integer
        Public 事業所番号 As String
        Public FK_事業所 As String
        Public 保険者番号 As String
        Public 保険者名 As String
        Public 被保険者番号 As String
        Public 有効期間開始 As Date '月末の開始日
        Public 有効期間終了 As Date
        Public 認定日 As Date
        Public 担当ケアマネ名 As String
        Public 保険給付率 As Integer
        Public 償還払い As String
        Public 有効フラグ As String
        Public 実績状態 As String
        Public 申請区分 As String
        Public 利用者負担段階 As String
        Public 要介護度 As String 'ui_Text_要介護度名_現在+減免
        Public 要介護度_国保連請求 As String 'ui_Text_要介護度名_現在+減免
        ''' <summary>
        ''' The day counters are filled only on care-insurance total rows and on the over-30-day
        ''' short-stay row. Every other record keeps the zero it inherited from the base record.
        ''' </summary>
        Public 実日数 As Integer
        Public 実日数_要介護１ As Integer
        Public 実日数_要介護２ As Integer
        Public 実日数_要介護３ As Integer
        Public 実日数_要介護４ As Integer
        Public 実日数_要介護５ As Integer
        Public 実日数_要支援１ As Integer
        Public 実日数_要支援２ As Integer
        Public 実日数_自立 As Integer
        Public 実日数_第１段階 As Integer
        Public 実日数_第２段階 As Integer
        Public 実日数_第３段階 As Integer
        Public 実日数_第４段階 As Integer
        ''' <summary>
        ''' Absence counters count admitted days inside the admission period that carry no
        ''' service-use flag. The short-stay branch sets them all back to zero.
        ''' </summary>
        Public 外泊日数 As Integer
        Public 外泊日数_要介護１ As Integer
        Public 外泊日数_要介護２ As Integer
        Public 外泊日数_要介護３ As Integer
        Public 外泊日数_要介護４ As Integer
        Public 外泊日数_要介護５ As Integer
        Public 外泊日数_要支援１ As Integer
        Public 外泊日数_要支援２ As Integer
        Public 外泊日数_自立 As Integer
        Public 外泊日数_第１段階 As Integer
        Public 外泊日数_第２段階 As Integer
        Public 外泊日数_第３段階 As Integer
        Public 外泊日数_第４段階 As Integer
        Public 給付単位数 As Integer
        Public 計画単位数 As Integer

        ''' <summary>
        ''' The fields from here on are set per output line. Detail rows fill only the identifying
        ''' and unit fields, so their money fields stay at the base record's zero.
        ''' </summary>
        Public レコード区分 As String
        Public サービス種類 As String '特定入所者介護サービス費   であれば 負担段階 1.第一段階
        Public コード As String
        Public 名称 As String '基本サービス料にユニット加算（夜勤職員配置） コード：0110161
        Public 回数 As Integer
        Public 請求単位数 As Integer
        ''' <summary>
        ''' Every producer stores this as a yen unit price multiplied by 100, so a price of 10.72 is
        ''' held as 1072. ToString and the ancillary-row assertions divide it back by 100.
        ''' </summary>
        Public 単位数単価 As Integer
        Public 特定入所者サービス費施設負担額 As Integer
        Public 費用総額 As Integer
        Public 保険請求額 As Integer
        Public 公費負担額 As Integer
        Public 利用者負担額 As Integer '公費本人負担分込みの場合あり
        Public 公費本人負担額 As Integer
        Public 限度額超過分金額 As Integer
        Public 社福軽減分 As Integer
        Public 制度１軽減分 As Integer
        Public 制度３軽減分 As Integer
        Public 利用者分総額 As Integer
        Public サービス利用日リスト As String '0 = 0日 11111111111 日付の長さは31日分
        Public 外泊日リスト As String '0 = 0日 11111111111 日付の長さは31日分
        Public 支援事業者_事業所番号 As String
        Public 支援事業者_事業所名称 As String
        Public 処遇改善加算_保険 As Integer '<--介護保険分処遇改善加算サービス単位数(参照）
        Public 処遇改善加算_公費 As Integer '<--介護保険分処遇改善加算サービス単位数(参照）
        Public 処遇改善加算_保険外 As Integer '<--介護保険分処遇改善加算サービス単位数(参照）
        Public 入所日 As Date
        Public 退所日 As Date
        ''' <summary>
        ''' Sequential per-invoice number starting at 1, shared by every record cloned from the same
        ''' base. Get合計データサービス種類 pairs it with FK_利用者 to find the invoice's insurance total row.
        ''' </summary>
        Public 請求書ID As Integer

        ''' <summary>
        ''' These are auto-properties, so their backing fields are private. Clone, which copies
        ''' public fields only, leaves both False on every copy. Only records built from the
        ''' transmitted special-resident list set them, and the social-welfare apportioning filters
        ''' on them.
        ''' </summary>
        Public Property _Is短期系 As Boolean
        Public Property _Is入所系 As Boolean

        ''' <summary>
        ''' CType on an enum does not check that the value is defined. A stored code outside the
        ''' list still converts, and ToString then shows the bare number.
        ''' </summary>
        Public ReadOnly Property _pレコード区分() As cデータ_売上データ.c売上データ.enレコード区分
            Get
                Return CType(fc.ToInt(レコード区分, False), cデータ_売上データ.c売上データ.enレコード区分)
            End Get
        End Property

        ''' <summary>
        ''' Builds a one-line human-readable summary of the record. The unit price is divided by 100
        ''' for display, so 1072 prints as "10.72". The reduction total shown adds the public share,
        ''' the social-welfare reduction and the system-3 reduction, but not the system-1 reduction.
        ''' </summary>
        Public Function ToString() As String
            Dim r As String = ""
            r = r & 利用者名 & "(" & FK_利用者 & ")"
            r = r & " 事No." & 事業所番号 & "(" & FK_事業所 & ")"
            r = r & " " & 保険者番号 & "-" & 被保険者番号
            r = r & " 区分:【" & _pレコード区分.ToString & "】"
            r = r & " サ：" & Format(サービス種類, "00")
            r = r & " (" & コード & ")" & 名称
            r = r & " " & Format(回数, "000") & " × " & _
                          Format(請求単位数, "#,##0") & " × " & _
                          Format(単位数単価 / 100, "#0.00") & " = "
            r = r & " 費用総額:" & Format(費用総額, "#,##0") & "円" & _
                    " 利用者分総額:" & Format(利用者分総額, "#,##0") & "円"
            r = r & " 保険分:" & Format(保険請求額, "#,##0") & "円" & _
                    " 利用者負担内訳:" & _
                    "保険" & Format(利用者負担額, "#,##0") & _
                    "+ 公本" & Format(公費本人負担額, "#,##0") & _
                    "+ ●超過●" & Format(限度額超過分金額, "#,##0")
            r = r & " 軽減分総額:" & Format((公費負担額 + 社福軽減分 + 制度３軽減分), "#,##0") & "円"

            Return (r)
        End Function

        ''' <summary>
        ''' Creates a field-by-field copy through reflection over the public fields. The field
        ''' values are strings, dates and integers, so the copy can be edited without touching the
        ''' original. Property values such as _Is短期系 and _Is入所系 are not copied.
        ''' </summary>
        Public Shared Function Clone(ByVal iOrgデータ As c売上データ) As c売上データ
            Dim f As System.Reflection.FieldInfo
            Dim r As New c売上データ

            For Each f In iOrgデータ.GetType().GetFields()
                f.SetValue(r, f.GetValue(iOrgデータ))
            Next f

            Return (r)
        End Function

    End Class

    ''' <summary>
    ''' 要介護状態のデータ(Fc_Zoukin_Teate_SeikyusyoPrintの検証によりコピー)
    ''' </summary>
    Private Structure dc要介護度Data
        ''' <summary>
        ''' Care level, the date it was taken on and the care manager, as found by the first pass of
        ''' f_create_売上データ for one key.
        ''' </summary>
        Public 要介護度 As String
        Public 基準日 As Date
        Public 担当ケアマネ As String
    End Structure

    ''' <summary>
    ''' Used as a dictionary key. Structure equality compares both fields, so two invoices of the
    ''' same user and billing kind share one entry.
    ''' </summary>
    Private Structure dc要介護度Key
        Public FK_利用者 As String
        Public 請求_入所または短期または通所_指定 As Integer
    End Structure

#End Region

#Region "変数"
    ''' <summary>
    ''' Main output list in final order. The three lists below hold references to some of the same
    ''' objects, so changing a record through one list changes it in the others.
    ''' </summary>
    Private m利用者請求書_売上データ_リスト As New List(Of c売上データ)
    ''' <summary>
    ''' Receives every care-insurance total record, in the same order as the main list.
    ''' Get合計データサービス種類 searches it.
    ''' </summary>
    Private m利用者請求書_売上データ_介護保険合計_リスト As New List(Of c売上データ)
    ''' <summary>
    ''' Receives the over-30-day short-stay records built by s_set_ショートステイ30日超分, or records of kind
    ''' 9 passed to Add売上データリスト.
    ''' </summary>
    Private m利用者請求書_売上データ_短期30日超_リスト As New List(Of c売上データ)
    ''' <summary>
    ''' Receives ancillary, standalone out-of-insurance and residence records (kinds 6, 7 and 8). It
    ''' does not receive the ancillary records that are turned back from the special-resident list.
    ''' </summary>
    Private m利用者請求書_売上データ_保険外_リスト As New List(Of c売上データ)
    Private m請求書データ_リスト As New List(Of cデータ_請求_利用者請求書)
    ''' <summary>
    ''' Looked up by user, billing kind, insurer number and insured number. Admission dates,
    ''' month-end certification data and the month-start date come from here. Invoices without a
    ''' matching entry get no day counts.
    ''' </summary>
    Private m請求計算結果_利用者リスト As New Dictionary(Of 請求計算結果Key, cV4_請求_利用者情報)

#End Region

    ''' --------------------------------------------------------------------
    ''' <summary>
    '''     帳票出力用データの取得(国保連送信用 請求書データより） </summary>
    ''' --------------------------------------------------------------------
    Public ReadOnly Property 利用者請求書_売上データ_リスト() As List(Of cデータ_売上データ.c売上データ)
        Get
            ' Returns the live list itself, so callers see later additions and can change it.
            Return (m利用者請求書_売上データ_リスト)
        End Get
    End Property

    ''' --------------------------------------------------------------------
    ''' <summary>
    '''    介護保険合計行のリストを取得する </summary>
    ''' --------------------------------------------------------------------
    Public ReadOnly Property 利用者請求書_売上データ_介護保険合計_リスト() As List(Of cデータ_売上データ.c売上データ)
        Get
            Return (m利用者請求書_売上データ_介護保険合計_リスト)
        End Get
    End Property
    Public ReadOnly Property 利用者請求書_売上データ_短期30日超_リスト() As List(Of cデータ_売上データ.c売上データ)
        Get
            Return (m利用者請求書_売上データ_短期30日超_リスト)
        End Get
    End Property

    Public ReadOnly Property 利用者請求書_売上データ_保険外_リスト() As List(Of cデータ_売上データ.c売上データ)
        Get
            Return (m利用者請求書_売上データ_保険外_リスト)
        End Get
    End Property
    ''' <summary>
    ''' Per-user burden-limit records. get負担段階 reads them to turn a date into a burden stage.
    ''' </summary>
    Private dc負担額データ_特定入所者介護サービス費 As Dictionary(Of String, List(Of stデータ_負担額データ))
    Private dc負担額データ_利用者負担額減額 As Dictionary(Of String, List(Of stデータ_負担額データ))

    Public ReadOnly Property _p売上データ_Count As Integer
        Get
            _p売上データ_Count = m利用者請求書_売上データ_リスト.Count
        End Get
    End Property
    Private dc保険者 As New Dictionary(Of String, String)
    ''' <summary>
    ''' Maps a user to the distinct service types whose records carried a positive social-welfare
    ''' reduction. Every branch that sets 社福軽減分 adds to it, and it is never cleared, so repeated
    ''' builds keep adding.
    ''' </summary>
    Public dc社福軽減あり利用者 As New Dictionary(Of String, List(Of String))
    ''' <summary>
    ''' Keeps references to the caller's collections without copying them and builds all records
    ''' immediately. The lists are complete as soon as the object exists.
    ''' </summary>
    Public Sub New(ByVal i請求書データ_リスト As List(Of cデータ_請求_利用者請求書), ByVal i請求計算結果_利用者リスト As Dictionary(Of 請求計算結果Key, cV4_請求_利用者情報), ByVal i負担額データ_特定入所者介護サービス費 As Dictionary(Of String, List(Of stデータ_負担額データ)), ByVal i負担額データ_利用者負担額減額 As Dictionary(Of String, List(Of stデータ_負担額データ)))
        m請求書データ_リスト = i請求書データ_リスト
        m請求計算結果_利用者リスト = i請求計算結果_利用者リスト
        dc負担額データ_特定入所者介護サービス費 = i負担額データ_特定入所者介護サービス費
        dc負担額データ_利用者負担額減額 = i負担額データ_利用者負担額減額
        f_create_売上データ()
    End Sub

    ''' <summary>
    ''' Builds nothing. Records reach this instance only through Add売上データリスト.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Runs two passes over the invoices. It always returns 0. Only the main list is cleared at the
    ''' start.
    ''' </summary>
    Private Function f_create_売上データ() As Integer
        Dim lst特定入所者サービス費 As New List(Of c売上データ)
        Dim 看護処遇加算_保険対象項目List As New List(Of c売上データ)

        m利用者請求書_売上データ_リスト.Clear()
        ' Filled by the first pass and read by the second pass's care-level selection when the
        ' month's insurance card does not give one of the accepted levels.
        Dim dc要介護度 As Dictionary(Of dc要介護度Key, dc要介護度Data) '利用者と請求区分をキーとして要介護状態を保持
        Dim kijunbi負担段階Data As dc要介護度Data
        Dim kijunbi負担段階Key As dc要介護度Key

        Dim i As Integer
        Dim shizenSeikyusyoID As Integer = 0


        '=================================================================================
        dc要介護度 = New Dictionary(Of dc要介護度Key, dc要介護度Data)
        ' Must run before the second pass, because insurer names are looked up from the dictionary
        ' it fills.
        Getマスタデータ()

        '------------------------------------------------------------
        '要介護度の取得（サービス利用日または入所中の月内最終日の状態）
        '------------------------------------------------------------
        For Each seikyu As cデータ_請求_利用者請求書 In m請求書データ_リスト

            Dim ra As cCashRiyosya = mCashManager.Get利用者情報(seikyu.FK_利用者)
            Dim ha As cCashHokensyo
            Dim kijunbi As Date
            ' Indexes 1 to 31 are the days of the month. Nothing means no use. A new array is made
            ' per invoice, so flags do not carry between invoices.
            Dim dates(31) As String

            For Each l As cデータ_請求_利用者請求書.c請求_1行分_データ In seikyu.行ごとの請求データ_リスト
                ' Non-option detail rows mark a day when their actual-result flag is 1. They also
                ' mark it when the invoice's over-30-day short-stay list holds any non-empty entry
                ' for that day.
                If l.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス AndAlso l.明細または合計 = en.利用者請求書_行区分.明細行 AndAlso Not l.TMS_介護保険_別表_合計行.Isオプション行 Then
                    For j As Integer = 1 To 31
                        If l.TMS_介護保険_別表_合計行.Get日付(en.プランまたは実績.実績, j, "") = 1 Then
                            dates(j) = "1"
                        Else
                            If Not IsNothing(seikyu.短期系30日超_サービス利用日リスト(j)) AndAlso Not seikyu.短期系30日超_サービス利用日リスト(j).Equals("") Then
                                dates(j) = "1"
                            End If
                        End If
                    Next

                ElseIf Is介護医療院版 AndAlso l.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス AndAlso l.TMS_介護保険_別表_合計行.Is他科受診時費用 Then
                    For j As Integer = 1 To 31
                        If l.TMS_介護保険_別表_合計行.Get日付(en.プランまたは実績.実績, j, "") = 1 Then
                            dates(j) = "1"
                        End If
                    Next

                ElseIf l.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分 Then
                    For j As Integer = 1 To 31
                        If Not IsNothing(seikyu.短期系30日超_サービス利用日リスト(j)) AndAlso Not seikyu.短期系30日超_サービス利用日リスト(j).Equals("") Then
                            dates(j) = "1"
                        End If
                    Next
                End If
            Next

            '月末から遡って最初に該当した日の状態を採用
            For ii As Integer = 31 To 1 Step -1
                ' Day numbers past the month end, such as 31 in a 30-day month, fail the date
                ' check and are skipped, so the scan starts at the real last day.
                If DateJpModule.IsDate(String.Concat(cデータ_請求_利用者請求書.請求対象年月.ToString("yyyy/M"), "/", ii.ToString)) Then
                    kijunbi = CDate(String.Concat(cデータ_請求_利用者請求書.請求対象年月.ToString("yyyy/M"), "/", ii.ToString))

                    ' A day qualifies if it was marked as a use day, or, for invoices that are not
                    ' short-stay, if the user is admitted on it. With use days 3 and 20 and no
                    ' admission, the reference day is the 20th.
                    If (Not IsNothing(dates(ii)) AndAlso dates(ii).Equals("1")) _
                        OrElse (Not seikyu.Isサービス種類_短期系 AndAlso Is入所中(ra, kijunbi)) Then

                        kijunbi負担段階Key.FK_利用者 = seikyu.FK_利用者
                        kijunbi負担段階Key.請求_入所または短期または通所_指定 = seikyu.請求_入所または短期または通所_指定

                        ' When another invoice with the same key already stored a later reference
                        ' day, that entry is kept. Across invoices the latest qualifying day wins.
                        If dc要介護度.ContainsKey(kijunbi負担段階Key) AndAlso dc要介護度(kijunbi負担段階Key).基準日 > kijunbi Then
                            Exit For
                        End If

                        ha = ra.GetHokensyoInf(kijunbi, True, "")
                        kijunbi負担段階Data.要介護度 = ha.Yokaigodo
                        kijunbi負担段階Data.基準日 = kijunbi
                        kijunbi負担段階Data.担当ケアマネ = Get担当ケアマネ(ha, kijunbi)

                        If dc要介護度.ContainsKey(kijunbi負担段階Key) Then
                            dc要介護度(kijunbi負担段階Key) = kijunbi負担段階Data
                        Else
                            dc要介護度.Add(kijunbi負担段階Key, kijunbi負担段階Data)
                        End If
                        ' Only the first qualifying day from the month end is used. An invoice
                        ' with no qualifying day adds nothing to the dictionary.
                        Exit For
                    End If
                End If
            Next ii
        Next

        'データ取得
        For Each seikyu As cデータ_請求_利用者請求書 In m請求書データ_リスト

            Dim ra As cCashRiyosya = mCashManager.Get利用者情報(seikyu.FK_利用者)
            Dim ha As cCashHokensyo

            Dim raw As New c売上データ

            '------------------------------------------------------------
            '他に請求書があれば取得する
            '------------------------------------------------------------------
            Dim ci As New 請求計算結果Key
            Dim seikyuu As cV4_請求_利用者情報 = Nothing

            ci.FK_利用者 = seikyu.FK_利用者
            ci.請求_入所または短期または通所_指定 = seikyu.請求_入所または短期または通所_指定
            ci.保険者番号 = seikyu.保険者番号
            ci.被保険者番号 = seikyu.被保険者番号
            If m請求計算結果_利用者リスト.ContainsKey(ci) Then
                seikyuu = m請求計算結果_利用者リスト(ci)
            End If

            With raw
                .FK_利用者 = seikyu.FK_利用者
                .利用者名 = seikyu.氏名
                .利用者カナ名 = seikyu.氏名_カナ
                .性別 = ra.seibetu
                .生年月日 = ra.birth
                .年齢 = fc.d日付関係.年齢(ra.birth, cデータ_請求_利用者請求書.請求対象年月)
                .利用者負担段階 = ""
                ' An insured number starting with "H" always gives stage 1. Otherwise a positive
                ' stage number n gives "第n段階", so 3 gives "第3段階", and zero leaves the text empty.
                If 0 < seikyu.特定入所者_第n段階 Then

                    If "H" = Mid(seikyu.被保険者番号, 1, 1) Then
                        .利用者負担段階 = "第1段階"
                    Else
                        .利用者負担段階 = String.Format("第{0}段階", seikyu.特定入所者_第n段階)
                    End If
                Else
                    If "H" = Mid(seikyu.被保険者番号, 1, 1) Then
                        .利用者負担段階 = "第1段階"
                    End If
                End If

                ' Stored as year × 100 + month. s_set_ショートステイ30日超分 splits it back with \ 100 and
                ' Mod 100 to build dates.
                .対象年月 = cデータ_請求_利用者請求書.請求対象年月.Year * 100 + cデータ_請求_利用者請求書.請求対象年月.Month
                .事業所番号 = cデータ_請求_利用者請求書.サービス提供_事業所番号
                .保険者番号 = seikyu.保険者番号
                ' Insurer numbers missing from the master give an empty name rather than an error.
                If dc保険者.ContainsKey(seikyu.保険者番号) Then
                    .保険者名 = dc保険者(seikyu.保険者番号)
                Else
                    .保険者名 = ""
                End If

                .被保険者番号 = seikyu.被保険者番号
                ' Certification period, certification date and month-end care level are filled
                ' only when a calculation result exists. They otherwise stay at the Date default
                ' and Nothing.
                If m請求計算結果_利用者リスト.ContainsKey(ci) Then
                    .有効期間開始 = seikyuu.保険証情報.月末の印刷用_認定有効期間_開始
                    .有効期間終了 = seikyuu.保険証情報.月末の印刷用_認定有効期間_終了
                    .認定日 = seikyuu.保険証情報.月末の印刷用_認定日
                    .要介護度_国保連請求 = seikyuu.保険証情報.月末の要介護度
                End If

                .有効フラグ = IIf(seikyu.TMS_有効フラグ = True, "1", "")
                .申請区分 = seikyu.TMS_申請区分
                .実績状態 = seikyu.TMS_実績状態

                '給付率は介護保険においてしか意味がなく、付帯や保険外に値が入っていると
                'スキーマ上ありえない並び順になります
                '必然的に介護保険の給付率がここでは決まります
                .保険給付率 = 0


                ' The care level and care manager below are based on the insurance card for the
                ' billing month.
                ha = ra.GetHokensyoInf(cデータ_請求_利用者請求書.請求対象年月, False, "")

                kijunbi負担段階Key.FK_利用者 = seikyu.FK_利用者
                kijunbi負担段階Key.請求_入所または短期または通所_指定 = seikyu.請求_入所または短期または通所_指定

                ' Product edition and invoice kind choose which card levels are accepted as is.
                ' Residential invoices in the 特養, 老健 and 介護医療院 editions accept 要介護１ to ５. The GH
                ' edition also accepts 要支援２. The final branch accepts both 要支援 levels. Any other
                ' value falls back to the first-pass result for this user and billing kind, and
                ' then to the card value.
                If (FCLib.fc.Is特養版 _
                    OrElse FCLib.fc.Is老健版 _
                    OrElse FCLib.fc.Is介護医療院版) _
                    AndAlso seikyu.Isサービス種類_入所系 Then

                    Select Case ha.Yokaigodo
                        Case "要介護１", "要介護２", "要介護３", "要介護４", "要介護５"
                            .要介護度 = ha.Yokaigodo '状態更新日の条件だけでは要介護度は決まらないので、対象年月のもので状態更新日の条件だけ満たせば良い
                            .担当ケアマネ名 = Get担当ケアマネ(ha, FCLib.fc.d日付関係.月末(cデータ_請求_利用者請求書.請求対象年月))

                        ' The care manager from the first pass was chosen for its reference day.
                        ' The fallback here uses the month end instead.
                        Case Else '各月一日時点の要介護度は取れないため、保険証の要介護度使用
                            If dc要介護度.ContainsKey(kijunbi負担段階Key) Then
                                .要介護度 = dc要介護度(kijunbi負担段階Key).要介護度
                                .担当ケアマネ名 = dc要介護度(kijunbi負担段階Key).担当ケアマネ
                            Else
                                .要介護度 = ha.Yokaigodo
                                .担当ケアマネ名 = Get担当ケアマネ(ha, FCLib.fc.d日付関係.月末(cデータ_請求_利用者請求書.請求対象年月))
                            End If
                    End Select

                ElseIf m認証.Is認証_生活介護版_GH Then
                    Select Case ha.Yokaigodo
                        Case "要支援２", "要介護１", "要介護２", "要介護３", "要介護４", "要介護５"
                            .要介護度 = ha.Yokaigodo '状態更新日の条件だけでは要介護度は決まらないので、対象年月のもので状態更新日の条件だけ満たせば良い
                            .担当ケアマネ名 = Get担当ケアマネ(ha, FCLib.fc.d日付関係.月末(cデータ_請求_利用者請求書.請求対象年月))

                        Case Else '各月一日時点の要介護度は取れないため、保険証の要介護度使用
                            If dc要介護度.ContainsKey(kijunbi負担段階Key) Then
                                .要介護度 = dc要介護度(kijunbi負担段階Key).要介護度
                                .担当ケアマネ名 = dc要介護度(kijunbi負担段階Key).担当ケアマネ
                            Else
                                .要介護度 = ha.Yokaigodo
                                .担当ケアマネ名 = Get担当ケアマネ(ha, FCLib.fc.d日付関係.月末(cデータ_請求_利用者請求書.請求対象年月))
                            End If

                    End Select

                ElseIf m認証.Is認証_生活介護版_地域密着型特定施設 Then
                    Select Case ha.Yokaigodo
                        Case "要介護１", "要介護２", "要介護３", "要介護４", "要介護５"
                            .要介護度 = ha.Yokaigodo '状態更新日の条件だけでは要介護度は決まらないので、対象年月のもので状態更新日の条件だけ満たせば良い
                            .担当ケアマネ名 = Get担当ケアマネ(ha, FCLib.fc.d日付関係.月末(cデータ_請求_利用者請求書.請求対象年月))

                        Case Else '各月一日時点の要介護度は取れないため、保険証の要介護度使用
                            If dc要介護度.ContainsKey(kijunbi負担段階Key) Then
                                .要介護度 = dc要介護度(kijunbi負担段階Key).要介護度
                                .担当ケアマネ名 = dc要介護度(kijunbi負担段階Key).担当ケアマネ
                            Else
                                .要介護度 = ha.Yokaigodo
                                .担当ケアマネ名 = Get担当ケアマネ(ha, FCLib.fc.d日付関係.月末(cデータ_請求_利用者請求書.請求対象年月))
                            End If
                    End Select

                ElseIf m認証.Is認証_生活介護版_特定施設 AndAlso seikyu.Isサービス種類_短期系 Then

                    Select Case ha.Yokaigodo
                        Case "要介護１", "要介護２", "要介護３", "要介護４", "要介護５"
                            .要介護度 = ha.Yokaigodo '状態更新日の条件だけでは要介護度は決まらないので、対象年月のもので状態更新日の条件だけ満たせば良い
                            .担当ケアマネ名 = Get担当ケアマネ(ha, FCLib.fc.d日付関係.月末(cデータ_請求_利用者請求書.請求対象年月))

                        Case Else '各月一日時点の要介護度は取れないため、保険証の要介護度使用
                            If dc要介護度.ContainsKey(kijunbi負担段階Key) Then
                                .要介護度 = dc要介護度(kijunbi負担段階Key).要介護度
                                .担当ケアマネ名 = dc要介護度(kijunbi負担段階Key).担当ケアマネ
                            Else
                                .要介護度 = ha.Yokaigodo
                                .担当ケアマネ名 = Get担当ケアマネ(ha, FCLib.fc.d日付関係.月末(cデータ_請求_利用者請求書.請求対象年月))
                            End If
                    End Select

                Else
                    Select Case ha.Yokaigodo
                        Case "要支援１", "要支援２", "要介護１", "要介護２", "要介護３", "要介護４", "要介護５"
                            .要介護度 = ha.Yokaigodo '状態更新日の条件だけでは要介護度は決まらないので、対象年月のもので状態更新日の条件だけ満たせば良い
                            .担当ケアマネ名 = Get担当ケアマネ(ha, FCLib.fc.d日付関係.月末(cデータ_請求_利用者請求書.請求対象年月))

                        Case Else '各月一日時点の要介護度は取れないため、保険証の要介護度使用
                            If dc要介護度.ContainsKey(kijunbi負担段階Key) Then
                                .要介護度 = dc要介護度(kijunbi負担段階Key).要介護度
                                .担当ケアマネ名 = dc要介護度(kijunbi負担段階Key).担当ケアマネ
                            Else
                                .要介護度 = ha.Yokaigodo
                                .担当ケアマネ名 = Get担当ケアマネ(ha, FCLib.fc.d日付関係.月末(cデータ_請求_利用者請求書.請求対象年月))
                            End If
                    End Select

                End If

                .制度１軽減分 = 0

                .支援事業者_事業所番号 = seikyu.支援事業者_事業所番号
                .支援事業者_事業所名称 = seikyu.支援事業者_事業所名称

                ' Incremented once per invoice before any line is cloned, so every record of one
                ' invoice shares the ID.
                shizenSeikyusyoID += 1
                .請求書ID = shizenSeikyusyoID

            End With

            ' Transmitted special-resident items are collected in a side list before the line
            ' loop. Reduction lines met later in the loop adjust them there.
            s_make_特定入所者サービス費_特定入所者サービス費から(lst特定入所者サービス費, seikyu, raw)


            ' Carried from the staff-treatment-improvement detail row into the next insurance
            ' total row. This relies on detail rows coming before their total row in the invoice's
            ' row list. The values are not reset after use within an invoice.
            Dim a処遇保険 As Integer = 0
            Dim a処遇公費 As Integer = 0
            Dim a処遇保険外 As Integer = 0


            For Each l As cデータ_請求_利用者請求書.c請求_1行分_データ In seikyu.行ごとの請求データ_リスト

                ' Rows with no kind go on. Any kind whose enum name contains "見出し" is a heading
                ' row and is skipped.
                If l.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.なし Then
                Else
                    If 0 < InStr(l.見出し明細情報区分.ToString, "見出し") Then
                        Continue For '見出し行は行わない
                    End If
                End If

                ' Each line starts from a fresh copy of the base record, so one line's values
                ' never leak into another.
                Dim sr As c売上データ = raw.Clone(raw)

                Dim thisMonthEnd As Date = FCLib.fc.d日付関係.月末(cデータ_請求_利用者請求書.請求対象年月)

                ' Select Case 0 always enters Case 0, so the final Case Else is never reached.
                ' Lines matching none of the inner branches produce no record.
                Select Case 0

                    Case 0
                        ' Plan-fee rows of the seventh form are skipped entirely.
                        If l.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.TMS_様式第七_計画費 Then
                            Continue For
                        ElseIf l.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス AndAlso l.明細または合計 = en.利用者請求書_行区分.合計行 Then
                            With sr
                                .レコード区分 = en.enumToString(c売上データ.enレコード区分.介護保険, True)
                                Dim ks As cV4_請求_基本 = l.TMS_介護保険_別表_合計行
                                .FK_事業所 = ks.FK_事業所
                                .事業所番号 = ks.事業所番号
                                .サービス種類 = ks.strサービス種類
                                .コード = ""
                                ' The service-type total name is taken with the word "合計" removed.
                                .名称 = Replace(c請求_基本.Get合計サービス種類名称(.サービス種類, ""), "合計", "")
                                .回数 = 1
                                .単位数単価 = ks.単位数単価

                                .請求単位数 = l.請求単位数
                                ' Units above the limit for treatment-improvement additions are
                                ' folded into the billed units.
                                .請求単位数 += l.TMS_介護保険_処遇改善加算などの超過分_合計単位数
                                .保険給付率 = seikyu.保険証_給付率
                                .償還払い = IIf(seikyu.Is償還払い = True, "●", "")

                                .処遇改善加算_保険 = a処遇保険
                                .処遇改善加算_公費 = a処遇公費
                                .処遇改善加算_保険外 = a処遇保険外

                                '給付率0の場合：H番号(生活保護)か全額自費か
                                Dim bIs全額自費 As Boolean = False
                                Dim bIs生活保護 As Boolean = False
                                ' A benefit rate of 0 means public assistance when the insured
                                ' number starts with "H", and full self-pay otherwise.
                                If 0 = ks.保険給付率 Then
                                    If "H" = Mid(.被保険者番号, 1, 1) Then
                                        bIs生活保護 = True
                                    Else
                                        bIs全額自費 = True
                                    End If
                                End If

                                '==========================
                                '２．内容計算
                                If bIs全額自費 Then
                                    .費用総額 = ks.利用者負担額_全額自費分
                                    .保険請求額 = 0
                                    .公費負担額 = 0
                                    .公費本人負担額 = 0
                                    .利用者負担額 = ks.利用者負担額_全額自費分
                                    .社福軽減分 = 0
                                    .制度３軽減分 = 0
                                Else
                                    ' Cost includes the self-pay part, which is also booked as the
                                    ' over-limit amount. The user share is the insured user burden
                                    ' minus the public amounts. Public-assistance cases get a user
                                    ' share of 0.
                                    .費用総額 = ks.費用総額 + ks.利用者負担額_全額自費分
                                    .保険請求額 = ks.保険給付額

                                    .公費負担額 = ks.公費請求額(0) + ks.公費請求額(1) + ks.公費請求額(2)
                                    .公費本人負担額 = ks.公費本人負担額(0) + ks.公費本人負担額(1) + ks.公費本人負担額(2)
                                    If bIs生活保護 Then
                                        .利用者負担額 = 0
                                    Else
                                        .利用者負担額 = ks.利用者負担額_保険対象分 - (.公費負担額 + .公費本人負担額)
                                    End If
                                    .社福軽減分 = l.TMS_社福軽減_介護保険_負担額分 + l.TMS_社福軽減_食費_負担額分 + l.TMS_社福軽減_居住費_負担額分
                                    .制度１軽減分 = l.TMS_訪問介護軽減_負担額分
                                    .制度３軽減分 = l.TMS_給付率軽減_介護保険_負担額分
                                    .限度額超過分金額 = ks.利用者負担額_全額自費分
                                    If 0 < .社福軽減分 Then
                                        If Not Me.dc社福軽減あり利用者.ContainsKey(.FK_利用者) Then
                                            Me.dc社福軽減あり利用者.Add(.FK_利用者, New List(Of String))
                                        End If
                                        If Not Me.dc社福軽減あり利用者(.FK_利用者).Contains(.サービス種類) Then
                                            Me.dc社福軽減あり利用者(.FK_利用者).Add(.サービス種類)
                                        End If

                                    End If
                                End If

                                ' Example: cost 10,000, insurance 9,000, insured user burden
                                ' 1,000, self-pay 500, welfare reduction 250. Cost becomes 10,500
                                ' and user total 1,000 + 0 + 500 − 250 = 1,250. The assertion
                                ' below then checks 10,500 = 9,000 + 0 + 1,250 + 250.
                                .利用者分総額 = .利用者負担額 + .公費本人負担額 + .限度額超過分金額 - (.社福軽減分 + .制度１軽減分 + .制度３軽減分)

                                ' Index 0 of the public-inclusive unit arrays is used. Benefit
                                ' units add the units inside and outside the limit, while plan
                                ' units count only those inside.
                                .給付単位数 = ks.公費含む区分支給限度基準内単位数(0) + ks.公費含む区分支給限度対象外_単位数(0)
                                .計画単位数 = ks.公費含む区分支給限度基準内単位数(0)

                                ' Per-total day flags, restricted to detail rows of this total's
                                ' service type. Unlike the first pass, a day is marked from the
                                ' over-30-day list only when its entry equals this service type.
                                Dim dates(31) As String

                                For j As Integer = 1 To 31
                                    dates(j) = "0"
                                Next

                                For Each m As cデータ_請求_利用者請求書.c請求_1行分_データ In seikyu.行ごとの請求データ_リスト
                                    If m.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス AndAlso m.明細または合計 = en.利用者請求書_行区分.明細行 AndAlso Not m.TMS_介護保険_別表_合計行.Isオプション行 AndAlso .サービス種類 = m.TMS_介護保険_別表_合計行.strサービス種類 Then
                                        For j As Integer = 1 To 31
                                            If m.TMS_介護保険_別表_合計行.Get日付(en.プランまたは実績.実績, j, "") = 1 Then
                                                dates(j) = "1"
                                            Else
                                                If seikyu.短期系30日超_サービス利用日リスト(j) = .サービス種類 Then
                                                    dates(j) = "1"
                                                End If
                                            End If
                                        Next

                                    ElseIf Is介護医療院版 AndAlso m.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス AndAlso m.TMS_介護保険_別表_合計行.Is他科受診時費用 Then
                                        '介護医療院版の他科受診なら、サービス種類が実績とは異なる
                                        For j As Integer = 1 To 31
                                            If m.TMS_介護保険_別表_合計行.Get日付(en.プランまたは実績.実績, j, "") = 1 Then
                                                dates(j) = "1"
                                            End If
                                        Next
                                    End If

                                Next

                                ' The loop also visits index 0, which is Nothing. VB's & adds
                                ' Nothing as an empty string, so the result has exactly 31
                                ' characters.
                                For Each s As String In dates
                                    .サービス利用日リスト &= s
                                Next s

                                fc._Assert(.サービス利用日リスト.Length = 31, "サービス利用日が31byteではない")

                                '---------------------------------------------
                                '日数と外泊日数の計算
                                '---------------------------------------------
                                Dim kijunbi As Date


                                ' Day and absence counts are computed only when a calculation
                                ' result exists for this invoice. Otherwise all counters stay 0.
                                If m請求計算結果_利用者リスト.ContainsKey(ci) Then
                                    If seikyu.Isサービス種類_入所系 Then
                                        .入所日 = seikyuu.入所年月日
                                        .退所日 = seikyuu.退所年月日

                                        '------------------------
                                        '入所系
                                        '------------------------
                                        For ii As Integer = 1 To 31
                                            If DateJpModule.IsDate(String.Concat(seikyuu.請求年月_月初.ToString("yyyy/M"), "/", ii.ToString)) = False Then
                                                Exit For
                                            End If
                                            kijunbi = CDate(String.Concat(seikyuu.請求年月_月初.ToString("yyyy/M"), "/", ii.ToString))

                                            '入所中である時

                                            If Is入所中(ra, kijunbi) Then

                                                ha = ra.GetHokensyoInf(kijunbi, True, "")

                                                If dates(ii).Equals("1") Then '日数の加算
                                                    Select Case ha.Yokaigodo
                                                        Case "要介護１" : .実日数_要介護１ += 1
                                                        Case "要介護２" : .実日数_要介護２ += 1
                                                        Case "要介護３" : .実日数_要介護３ += 1
                                                        Case "要介護４" : .実日数_要介護４ += 1
                                                        Case "要介護５" : .実日数_要介護５ += 1
                                                        Case "要支援１" : .実日数_要支援１ += 1
                                                        Case "要支援２" : .実日数_要支援２ += 1
                                                        Case Else : .実日数_自立 += 1
                                                    End Select
                                                    ' Public-assistance users always count as stage 1.
                                                    ' Others use get負担段階, and its empty result for a
                                                    ' missing record falls into Case Else as stage 4.
                                                    If bIs生活保護 Then
                                                        .実日数_第１段階 += 1
                                                    Else
                                                        Select Case get負担段階(seikyu.FK_利用者, kijunbi)
                                                            Case "1.第一段階"
                                                                .実日数_第１段階 += 1

                                                            Case "2.第二段階"
                                                                .実日数_第２段階 += 1

                                                            Case "3.第三段階"
                                                                .実日数_第３段階 += 1

                                                            Case Else
                                                                .実日数_第４段階 += 1

                                                        End Select
                                                    End If

                                                    .実日数 += 1
                                                End If

                                                ' A null discharge date counts as still admitted.
                                                ' Both ends of the period are inclusive.
                                                If seikyuu.入所年月日 <= kijunbi AndAlso
                                                   (mAdo.isNullDate(seikyuu.退所年月日) OrElse seikyuu.退所年月日 >= kijunbi) Then
                                                    '入所期間中

                                                    If dates(ii).Equals("1") Then
                                                        .外泊日リスト &= "0"
                                                    Else
                                                        'サービス利用なし：外泊日の加算
                                                        Select Case ha.Yokaigodo
                                                            Case "要介護１" : .外泊日数_要介護１ += 1
                                                            Case "要介護２" : .外泊日数_要介護２ += 1
                                                            Case "要介護３" : .外泊日数_要介護３ += 1
                                                            Case "要介護４" : .外泊日数_要介護４ += 1
                                                            Case "要介護５" : .外泊日数_要介護５ += 1
                                                            Case "要支援１" : .外泊日数_要支援１ += 1
                                                            Case "要支援２" : .外泊日数_要支援２ += 1
                                                            Case Else : .外泊日数_自立 += 1
                                                        End Select
                                                        If bIs生活保護 Then
                                                            .外泊日数_第１段階 += 1
                                                        Else
                                                            Select Case get負担段階(seikyu.FK_利用者, kijunbi)
                                                                Case "1.第一段階"
                                                                    .外泊日数_第１段階 += 1

                                                                Case "2.第二段階"
                                                                    .外泊日数_第２段階 += 1

                                                                Case "3.第三段階"
                                                                    .外泊日数_第３段階 += 1

                                                                Case Else
                                                                    .外泊日数_第４段階 += 1

                                                            End Select
                                                        End If

                                                        '外泊リスト追加
                                                        .外泊日リスト &= "1"

                                                        .外泊日数 += 1
                                                    End If
                                                Else
                                                    '入所前または退所した後
                                                    .外泊日リスト &= "0"
                                                End If

                                            Else
                                                .外泊日リスト &= "0" '入所していない時 Like "0"

                                            End If

                                        Next ii

                                    ElseIf seikyu.Isサービス種類_通所系 Then

                                        .入所日 = seikyuu.入所年月日
                                        .退所日 = seikyuu.退所年月日

                                        '------------------------
                                        '通所系
                                        '------------------------
                                        For ii As Integer = 1 To 31
                                            If DateJpModule.IsDate(String.Concat(seikyuu.請求年月_月初.ToString("yyyy/M"), "/", ii.ToString)) = False Then
                                                Exit For
                                            End If
                                            kijunbi = CDate(String.Concat(seikyuu.請求年月_月初.ToString("yyyy/M"), "/", ii.ToString))

                                            '入所中である時

                                            If Is入所中(ra, kijunbi) Then

                                                ha = ra.GetHokensyoInf(kijunbi, True, "")

                                                If dates(ii).Equals("1") Then '日数の加算
                                                    Select Case ha.Yokaigodo
                                                        Case "要介護１" : .実日数_要介護１ += 1
                                                        Case "要介護２" : .実日数_要介護２ += 1
                                                        Case "要介護３" : .実日数_要介護３ += 1
                                                        Case "要介護４" : .実日数_要介護４ += 1
                                                        Case "要介護５" : .実日数_要介護５ += 1
                                                        Case "要支援１" : .実日数_要支援１ += 1
                                                        Case "要支援２" : .実日数_要支援２ += 1
                                                        Case Else : .実日数_自立 += 1
                                                    End Select

                                                    .実日数 += 1
                                                End If

                                                If seikyuu.入所年月日 <= kijunbi AndAlso
                                                   (mAdo.isNullDate(seikyuu.退所年月日) OrElse seikyuu.退所年月日 >= kijunbi) Then
                                                    '入所期間中

                                                    If dates(ii).Equals("1") Then
                                                        .外泊日リスト &= "0"
                                                    Else
                                                        'サービス利用なし：外泊日の加算
                                                        Select Case ha.Yokaigodo
                                                            Case "要介護１" : .外泊日数_要介護１ += 1
                                                            Case "要介護２" : .外泊日数_要介護２ += 1
                                                            Case "要介護３" : .外泊日数_要介護３ += 1
                                                            Case "要介護４" : .外泊日数_要介護４ += 1
                                                            Case "要介護５" : .外泊日数_要介護５ += 1
                                                            Case "要支援１" : .外泊日数_要支援１ += 1
                                                            Case "要支援２" : .外泊日数_要支援２ += 1
                                                            Case Else : .外泊日数_自立 += 1
                                                        End Select

                                                        .外泊日数 += 1

                                                        .外泊日リスト &= "1"
                                                    End If

                                                Else
                                                    '入所前または退所した後
                                                    .外泊日リスト &= "0"

                                                End If

                                            Else
                                                .外泊日リスト &= "0" '入所していない時 Like "0"

                                            End If

                                        Next ii

                                    ElseIf seikyu.Isサービス種類_短期系 Then

                                        ' Short-stay records carry the Date default for admission
                                        ' and discharge.
                                        .入所日 = #12:00:00 AM#
                                        .退所日 = #12:00:00 AM# '短期系は必要
                                        '------------------------
                                        '短期系
                                        '-----------------------------
                                        For ii As Integer = 1 To 31
                                            ' This adds before the end-of-month check. Days past
                                            ' the month end were set to "0" above, so they add
                                            ' nothing.
                                            .実日数 += CInt(dates(ii))

                                            If DateJpModule.IsDate(String.Concat(seikyuu.請求年月_月初.ToString("yyyy/M"), "/", ii.ToString)) = False Then
                                                Exit For
                                            End If
                                            kijunbi = CDate(String.Concat(seikyuu.請求年月_月初.ToString("yyyy/M"), "/", ii.ToString))

                                            ' The care level is read from the card valid on each
                                            ' day. A level change within the month splits the days
                                            ' between counters.
                                            ha = ra.GetHokensyoInf(kijunbi, True, "")

                                            Select Case ha.Yokaigodo
                                                Case "要介護１" : .実日数_要介護１ += CInt(dates(ii))
                                                Case "要介護２" : .実日数_要介護２ += CInt(dates(ii))
                                                Case "要介護３" : .実日数_要介護３ += CInt(dates(ii))
                                                Case "要介護４" : .実日数_要介護４ += CInt(dates(ii))
                                                Case "要介護５" : .実日数_要介護５ += CInt(dates(ii))
                                                Case "要支援１" : .実日数_要支援１ += CInt(dates(ii))
                                                Case "要支援２" : .実日数_要支援２ += CInt(dates(ii))
                                                Case Else : .実日数_自立 += CInt(dates(ii))
                                            End Select
                                            If bIs生活保護 Then
                                                .実日数_第１段階 += CInt(dates(ii))
                                            Else
                                                Select Case get負担段階(seikyu.FK_利用者, kijunbi)
                                                    Case "1.第一段階"
                                                        .実日数_第１段階 += CInt(dates(ii))

                                                    Case "2.第二段階"
                                                        .実日数_第２段階 += CInt(dates(ii))

                                                    Case "3.第三段階"
                                                        .実日数_第３段階 += CInt(dates(ii))

                                                    Case Else
                                                        .実日数_第４段階 += CInt(dates(ii))

                                                End Select
                                            End If
                                        Next
                                        ' Short-stay records never report absences.
                                        .外泊日数 = 0
                                        .外泊日数_要介護１ = 0
                                        .外泊日数_要介護２ = 0
                                        .外泊日数_要介護３ = 0
                                        .外泊日数_要介護４ = 0
                                        .外泊日数_要介護５ = 0
                                        .外泊日数_要支援１ = 0
                                        .外泊日数_要支援２ = 0
                                        .外泊日数_自立 = 0
                                        .外泊日数_第１段階 = 0
                                        .外泊日数_第２段階 = 0
                                        .外泊日数_第３段階 = 0
                                        .外泊日数_第４段階 = 0
                                    End If

                                End If

                                m利用者請求書_売上データ_リスト.Add(sr)
                                m利用者請求書_売上データ_介護保険合計_リスト.Add(sr)

                                ' Checks that cost equals the insurer, public, user and reduction
                                ' parts, as in the example above.
                                fc._Assert(.費用総額 = .保険請求額 + .公費負担額 + .利用者分総額 + .社福軽減分 + .制度１軽減分 + .制度３軽減分, "【介護保険：" & .名称 & "】左辺(費用総額) と 右辺(保険請求分など)が不一致")
                            End With

                        ElseIf l.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.合計_特別療養費 Then
                            ' Adds up to two records, one for special therapy costs and one for
                            ' specific treatment, only when the line holds those totals.
                            s_set_老健版_特別療養費と特定治療(m利用者請求書_売上データ_リスト, l, raw)

                        ElseIf l.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分 Then
                            ' Called once for each line of the above-limit kind. It adds nothing
                            ' when the invoice has no over-30-day schedule.
                            s_set_ショートステイ30日超分(m利用者請求書_売上データ_リスト, seikyu, raw, ra)

                        ElseIf l.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_付帯サービス Then
                            With sr
                                .レコード区分 = en.enumToString(c売上データ.enレコード区分.付帯, True)

                                If is付帯サービスは特定入所者サービス費の食費_居住費(l) Then
                                    s_make_特定入所者サービス費_第4段階か限度額以下(lst特定入所者サービス費, sr, l)
                                Else
                                    '------------------------------------
                                    '社福軽減済みスキップ
                                    '-------------------------------------------
                                    If f_do特定入所者サービス費の社福軽減分を按分する(lst特定入所者サービス費, .FK_利用者, l, seikyu.Isサービス種類_短期系, seikyu.Isサービス種類_入所系) Then
                                        Continue For
                                    End If

                                    '------------------------------------
                                    '特定入所費の公費本人負担分の按分を行う
                                    '-------------------------------------------
                                    If f_do特定入所者サービス費の公費本人負担分を按分する(lst特定入所者サービス費, .FK_利用者, l) Then
                                        Continue For
                                    End If


                                    '------------------------------------
                                    '通常の付帯サービス
                                    '-------------------------------------------
                                    Dim tw付帯データ As cデータ_請求_利用者請求書.c付帯_保険外サービス_データ = l.TMS_付帯または居住サービス

                                    ' The service code up to the first "_" is used as the lookup
                                    ' code and as the default record code.
                                    Dim code3 As String = tw付帯データ.保険外サービスコード
                                    code3 = fc.s文字関係.Mid_指定文字直前まで(code3, "_")

                                    Dim ho As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(code3)

                                    Dim jigyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(tw付帯データ.サービス種類))
                                    sr.FK_事業所 = jigyo.PK_サービス事業者
                                    sr.事業所番号 = jigyo.事業所番号
                                    ' Service type is converted to match the user's preventive or
                                    ' non-preventive card at month end. Empty or "0" becomes "99".
                                    sr.サービス種類 = f_setサービス種類_アップロード情報用(sr.FK_利用者, tw付帯データ.サービス種類, thisMonthEnd, "99")

                                    '居住サービスを想定
                                    sr.コード = code3
                                    sr.名称 = l.サービス名称
                                    ' Food or residence ancillaries use the full service code,
                                    ' minus its first character when that is not a digit, and the
                                    ' ancillary's own service name.
                                    If tw付帯データ._p介護保険算定区分_食費または居住費 <> cデータ_登録_保険外サービス.en居住費または食費.対象外 Then

                                        sr.コード = tw付帯データ.保険外サービスコード
                                        If fc.s文字関係.Is全部数字(Mid(sr.コード, 1, 1)) Then

                                        Else
                                            sr.コード = Mid(sr.コード, 2)
                                        End If

                                        sr.名称 = tw付帯データ.サービス名称


                                    End If

                                    sr.回数 = l.回数
                                    ' Example: 30 times at 1,380 yen gives a stored price of
                                    ' 138,000. The assertion below expects the user total plus
                                    ' reduction to equal 30 × 1,380 = 41,400.
                                    sr.単位数単価 = tw付帯データ.単価 * 100
                                    sr.請求単位数 = 0
                                    sr.費用総額 = l.利用者負担額

                                    sr.保険請求額 = 0
                                    sr.公費負担額 = 0
                                    sr.利用者負担額 = sr.費用総額
                                    sr.公費本人負担額 = 0
                                    sr.限度額超過分金額 = 0
                                    sr.社福軽減分 = l.TMS_社福軽減_食費_負担額分 + l.TMS_社福軽減_居住費_負担額分
                                    sr.制度３軽減分 = 0
                                    ' Ancillary lines are entirely the user's. Only the food and
                                    ' residence social-welfare reductions lower the user total.
                                    sr.利用者分総額 = sr.費用総額 - sr.社福軽減分
                                    If 0 < sr.社福軽減分 Then
                                        If Not Me.dc社福軽減あり利用者.ContainsKey(sr.FK_利用者) Then
                                            Me.dc社福軽減あり利用者.Add(sr.FK_利用者, New List(Of String))
                                        End If
                                        If Not Me.dc社福軽減あり利用者(sr.FK_利用者).Contains(sr.サービス種類) Then
                                            Me.dc社福軽減あり利用者(sr.FK_利用者).Add(sr.サービス種類)
                                        End If

                                    End If

                                    m利用者請求書_売上データ_リスト.Add(sr)
                                    m利用者請求書_売上データ_保険外_リスト.Add(sr)

                                    fc._Assert(.利用者分総額 = (.回数 * CInt(.単位数単価 / 100) - .社福軽減分), "【付帯サービス：" & .名称 & "】利用者分総額 と 回数 × 単価 - 社福軽減分 が不一致")

                                End If
                            End With

                        ElseIf l.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_保険外サービス Then
                            ' Lines without ancillary data are standalone out-of-insurance
                            ' services, whose service type comes from the out-of-insurance master.
                            ' Lines with it are residence charges, keyed by the paid-service
                            ' master.
                            If l.TMS_付帯または居住サービス Is Nothing Then
                                With sr
                                    .レコード区分 = en.enumToString(c売上データ.enレコード区分.保険外, True)
                                    Dim ks As cV4_請求_基本 = l.TMS_介護保険_別表_合計行
                                    Dim ho As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(ks.保険外コード)
                                    Dim jigyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(ks.strサービス種類))
                                    .FK_事業所 = jigyo.PK_サービス事業者
                                    .事業所番号 = jigyo.事業所番号
                                    ' ho is used without a null check, so its code must exist in
                                    ' the master.
                                    .サービス種類 = f_setサービス種類_アップロード情報用(sr.FK_利用者, ho.保険外単独専用_サービス種類, thisMonthEnd, "99")
                                    .コード = ks.保険外コード
                                    .名称 = l.サービス名称
                                    .回数 = l.回数
                                    '病院サービスコンバートでややこしくなっているので、Double型を許容している
                                    'ここも丸めないと合わない(TMS_行配列込み:コンバート済み)
                                    .単位数単価 = l.単位数単価 * 100
                                    .請求単位数 = 0
                                    .費用総額 = l.利用者負担額
                                    .保険請求額 = 0
                                    .公費負担額 = 0
                                    .利用者負担額 = .費用総額
                                    .公費本人負担額 = 0
                                    .限度額超過分金額 = 0
                                    .社福軽減分 = l.TMS_社福軽減_食費_負担額分 + l.TMS_社福軽減_居住費_負担額分
                                    .制度３軽減分 = 0
                                    .利用者分総額 = .費用総額 - .社福軽減分
                                    If 0 < .社福軽減分 Then
                                        If Not Me.dc社福軽減あり利用者.ContainsKey(.FK_利用者) Then
                                            Me.dc社福軽減あり利用者.Add(.FK_利用者, New List(Of String))
                                        End If
                                        If Not Me.dc社福軽減あり利用者(.FK_利用者).Contains(.サービス種類) Then
                                            Me.dc社福軽減あり利用者(.FK_利用者).Add(.サービス種類)
                                        End If

                                    End If

                                    m利用者請求書_売上データ_リスト.Add(sr)
                                    m利用者請求書_売上データ_保険外_リスト.Add(sr)

                                    fc._Assert(.利用者分総額 = (.回数 * CInt(.単位数単価 / 100) - .社福軽減分), "【保険外単独サービス：" & .名称 & "】利用者分総額 と 回数 × 単価 - 社福軽減分 が不一致")
                                End With
                            Else
                                Dim wk付帯データ As cデータ_請求_利用者請求書.c付帯_保険外サービス_データ = l.TMS_付帯または居住サービス
                                With sr
                                    .レコード区分 = en.enumToString(c売上データ.enレコード区分.居住, True)
                                    '先頭の区分("5_"など)を省く
                                    Dim code3 As String = Mid(wk付帯データ.保険外サービスコード, 3)

                                    Dim ns As cデータ_登録_有料サービス
                                    ns = cデータ_登録_有料サービス.Find(code3)

                                    ' A rent line with a zero amount produces no record.
                                    If cデータ_登録_有料サービス.家賃コード = code3 AndAlso 0 = l.利用者負担額 Then
                                        Continue For
                                    End If

                                    ' Residence records carry no office, and f_create_売上データ later
                                    ' blanks the office of kind-7 records as well.
                                    .FK_事業所 = "" '得意先:とは書かない
                                    .事業所番号 = ""

                                    .サービス種類 = f_setサービス種類_アップロード情報用(sr.FK_利用者, ns.strサービス種類, thisMonthEnd, "99")

                                    .コード = Trim(code3)
                                    .名称 = l.サービス名称
                                    .回数 = l.回数
                                    '外部の仕様を取り込んだため、Double型を許容している
                                    'ここも丸めないと合わない(TMS_行配列込み:コンバート済み)
                                    .単位数単価 = l.単位数単価 * 100
                                    .請求単位数 = 0
                                    .費用総額 = l.利用者負担額
                                    .保険請求額 = 0
                                    .公費負担額 = 0
                                    .利用者負担額 = .費用総額
                                    .公費本人負担額 = 0
                                    .限度額超過分金額 = 0
                                    .社福軽減分 = l.TMS_社福軽減_食費_負担額分 + l.TMS_社福軽減_居住費_負担額分
                                    .制度３軽減分 = 0
                                    .利用者分総額 = .費用総額 - .社福軽減分
                                    If 0 < .社福軽減分 Then
                                        If Not Me.dc社福軽減あり利用者.ContainsKey(.FK_利用者) Then
                                            Me.dc社福軽減あり利用者.Add(.FK_利用者, New List(Of String))
                                        End If
                                        If Not Me.dc社福軽減あり利用者(.FK_利用者).Contains(.サービス種類) Then
                                            Me.dc社福軽減あり利用者(.FK_利用者).Add(.サービス種類)
                                        End If

                                    End If

                                    m利用者請求書_売上データ_リスト.Add(sr)
                                    m利用者請求書_売上データ_保険外_リスト.Add(sr)

                                    fc._Assert(.利用者分総額 = (.回数 * CInt(.単位数単価 / 100) - .社福軽減分), "【居住サービス：" & .名称 & "】利用者分総額 と 回数 × 単価 - 社福軽減分 が不一致")

                                End With
                            End If

                        ElseIf l.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_介護サービス AndAlso l.明細または合計 = en.利用者請求書_行区分.明細行 Then

                            ' Detail rows record only code, name, count, price and units. Their
                            ' money fields keep the base record's zeros. They go to the main list
                            ' only.
                            With sr
                                .レコード区分 = en.enumToString(c売上データ.enレコード区分.介護保険_明細, True)
                                .FK_事業所 = l.TMS_介護保険_別表_合計行.FK_事業所
                                .事業所番号 = l.TMS_介護保険_別表_合計行.事業所番号
                                .コード = l.TMS_介護保険_別表_合計行.サービスコード
                                .サービス種類 = l.TMS_介護保険_別表_合計行.strサービス種類
                                .名称 = l.TMS_介護保険_別表_合計行.サービスコード名称
                                .回数 = l.回数
                                .単位数単価 = l.単位 * 100 '金額
                                .請求単位数 = l.請求単位数
                            End With

                            '------------------------------------
                            '職員加算調整

                            If l.TMS_介護保険_別表_合計行.Is介護職員処遇改善加算行 Then

                                a処遇保険 = l.TMS_介護保険_別表_合計行.サービス単位数
                                a処遇保険外 = l.TMS_介護保険_別表_合計行.区分支給限度基準を超える単位数

                                Dim a処遇介護 As Integer = l.TMS_介護保険_別表_合計行.公費含むサービス単位数_金額(1) + l.TMS_介護保険_別表_合計行.公費含むサービス単位数_金額(4) + l.TMS_介護保険_別表_合計行.公費含むサービス単位数_金額(5) + l.TMS_介護保険_別表_合計行.公費含むサービス単位数_金額(7)
                                Dim a処遇訪看 As Integer = l.TMS_介護保険_別表_合計行.公費含むサービス単位数_金額(2) + l.TMS_介護保険_別表_合計行.公費含むサービス単位数_金額(4) + l.TMS_介護保険_別表_合計行.公費含むサービス単位数_金額(6) + l.TMS_介護保険_別表_合計行.公費含むサービス単位数_金額(7)
                                Dim a処遇訪対 As Integer = l.TMS_介護保険_別表_合計行.公費含むサービス単位数_金額(3) + l.TMS_介護保険_別表_合計行.公費含むサービス単位数_金額(5) + l.TMS_介護保険_別表_合計行.公費含むサービス単位数_金額(6) + l.TMS_介護保険_別表_合計行.公費含むサービス単位数_金額(7)

                                a処遇公費 = a処遇介護 + a処遇訪看 + a処遇訪対

                            End If

                            m利用者請求書_売上データ_リスト.Add(sr)


                        End If

                    Case Else
                        Continue For

                End Select

            Next

            '医療費控除のデータの生成
            If seikyu.医療費控除額 > 0 Then

                Dim raMedi As c売上データ
                raMedi = raw.Clone(raw)

                With raMedi

                    .サービス種類 = seikyu.getサービス種類_請求データの区分から()
                    .FK_事業所 = mCashManager.Get自社情報().自己_PK_事業者リスト(.サービス種類)
                    .事業所番号 = mCashManager.Get自社情報()(.サービス種類)
                    .レコード区分 = en.enumToString(c売上データ.enレコード区分.医療費控除額, True)
                    .名称 = "医療費控除額"
                    .費用総額 = seikyu.医療費控除額

                End With
                m利用者請求書_売上データ_リスト.Add(raMedi)
            End If
        Next

        '-------------------------------------------------------------------------------
        '保険外レコードの事業所番号調整
        '---------------------
        For Each raa As c売上データ In m利用者請求書_売上データ_リスト
            '保険外サービス (最小下位セグメント) では、最小下位セグメントレコード事業所番号を空白として下さい。
            If 7 = fc.ToInt(raa.レコード区分, False) Then
                raa.FK_事業所 = ""
                raa.事業所番号 = ""
            End If
        Next
        '-----------
        '特定入所者サービス費の追加


        If 0 < lst特定入所者サービス費.Count Then
            ' Appends a sum record to the end of the side list. The loop below stops one short of
            ' the end, so that sum record is never added to the output.
            s_sum_特定入所者サービス費_合計(lst特定入所者サービス費)

            ' Each special-resident record goes right after the last record of the same user,
            ' found by searching from the bottom. A record just inserted becomes that user's last
            ' record, so the side list order is kept. Users with no other record get theirs
            ' appended at the end.
            For i = 0 To lst特定入所者サービス費.Count - 1 - 1
                Dim bIsAdd = False

                '下から検索し、一致した利用者の次でInsertしたいのです
                For j As Integer = m利用者請求書_売上データ_リスト.Count - 1 To 0 Step -1
                    If lst特定入所者サービス費(i).FK_利用者 = m利用者請求書_売上データ_リスト(j).FK_利用者 Then
                        bIsAdd = True
                        m利用者請求書_売上データ_リスト.Insert(j + 1, lst特定入所者サービス費(i))
                        Exit For '最初に見つけた利用者に差し込む
                    End If
                Next

                If bIsAdd Then
                Else
                    m利用者請求書_売上データ_リスト.Add(lst特定入所者サービス費(i))
                End If
            Next

        End If

        For Each ra As c売上データ In m利用者請求書_売上データ_リスト
            ' OrElse binds looser than AndAlso. Support-provider fields are therefore cleared for
            ' excluded service types, and for every record whose kind is not 1, 9 or 10.
            If 請求Utility.gLST支援事業者対象外サービス.Contains(ra.サービス種類) OrElse
                   FCLib.fc.ToInt(ra.レコード区分, False) <> 1 AndAlso
                   FCLib.fc.ToInt(ra.レコード区分, False) <> 10 AndAlso
                   FCLib.fc.ToInt(ra.レコード区分, False) <> 9 Then
                ra.支援事業者_事業所番号 = String.Empty
                ra.支援事業者_事業所名称 = String.Empty
            End If
        Next

        Return (0)
    End Function

    ''' <summary>
    ''' 特定入所者サービス費
    ''' </summary>
    Private Sub s_make_特定入所者サービス費_特定入所者サービス費から(ByVal io特定入所者サービス費_リスト As List(Of c売上データ), ByVal i請求_利用者データ As cデータ_請求_利用者請求書, ByVal iOrgTMS_データ As c売上データ)


        Dim toalData As cデータ_売上データ.c売上データ
        If i請求_利用者データ.TMS_特定入所者サービス費_リスト Is Nothing Then Return


        For Each M As c伝送データ_11_特定入所者情報 In i請求_利用者データ.TMS_特定入所者サービス費_リスト

            toalData = c売上データ.Clone(iOrgTMS_データ)


            With toalData
                .レコード区分 = en.enumToString(c売上データ.enレコード区分.特定入所者サービス費, True)
                If FCLib.fc.Is介護医療院版 Then
                    ' Service type is the first two characters of the item code. In the 介護医療院
                    ' edition, "27" and "28" become "2A" and "2B".
                    If Mid(M.項番09_サービス項目コード, 1, 2).Equals("27") Then '介護医療院版 サービス種類で使用
                        .サービス種類 = "2A"
                    ElseIf Mid(M.項番09_サービス項目コード, 1, 2).Equals("28") Then
                        .サービス種類 = "2B"
                    Else
                        .サービス種類 = (Mid(M.項番09_サービス項目コード, 1, 2))
                    End If
                Else
                    .サービス種類 = (Mid(M.項番09_サービス項目コード, 1, 2))
                End If

                .コード = M.項番09_サービス項目コード
                Dim jigyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(.サービス種類))
                .FK_事業所 = jigyo.PK_サービス事業者
                .事業所番号 = jigyo.事業所番号
                .名称 = f_get特定入所者サービス費_サービス名称(.コード)
                .単位数単価 = M.項番10_費用単価 * 100
                .回数 = M.項番12_日数
                .費用総額 = M.項番16_費用額
                .保険請求額 = M.項番17_保険分請求額
                .公費負担額 = M.項番18_公費1負担額 + M.項番19_公費2負担額 + M.項番20_公費3負担額
                .利用者負担額 = M.項番21_利用者負担額

                .利用者分総額 = .利用者負担額
                ' Facility burden is days × (facility food price − cost price). For example, 30 ×
                ' (1,500 − 1,380) = 3,600.
                .特定入所者サービス費施設負担額 = .回数 * (M.利用者請求書計算用_食費_施設単価 - M.項番10_費用単価)

                '＠社福軽減控除するリストの条件を指定
                ._Is短期系 = i請求_利用者データ.Isサービス種類_短期系
                ._Is入所系 = i請求_利用者データ.Isサービス種類_入所系

            End With
            io特定入所者サービス費_リスト.Add(toalData)

        Next
    End Sub

    ''' <summary>
    ''' Looks up the master name for the code prefixed with "59", for the billing month. The unit
    ''' count it also returns is ignored.
    ''' </summary>
    Private Function f_get特定入所者サービス費_サービス名称(ByVal iCode4 As String) As String
        Dim r As String = ""
        Dim i As Integer = 0
        ServiceCodeManager.GetKaigoMasterNameAndTanniSu(cデータ_請求_利用者請求書.請求対象年月, "59" & iCode4, r, i)
        Return (r)
    End Function

    Private Sub s_set_老健版_特別療養費と特定治療(ByVal io売上情報データ_リスト As List(Of c売上データ), ByVal i1行データ As cデータ_請求_利用者請求書.c請求_1行分_データ, ByVal iOrgTMS_データ As c売上データ)

        Dim g As cデータ_特別療養費
        Dim sr As cデータ_売上データ.c売上データ
        Dim toalData As cデータ_売上データ.c売上データ

        If i1行データ.TMS_特別療養費_合計行 Is Nothing = False Then

            g = i1行データ.TMS_特別療養費_合計行
            sr = cデータ_売上データ.c売上データ.Clone(iOrgTMS_データ)

            With sr
                .レコード区分 = en.enumToString(c売上データ.enレコード区分.特別療養費, True)
                ' A code that ends in the short-stay total marker is cut to its first two
                ' characters.
                .サービス種類 = 特別療養費と特定治療.Convert療養費_30日超to標準サービス種類コード(g._pサービス種類)
                If 特別療養費と特定治療.Is療養費_短期合計サービス種類コード(.サービス種類) Then
                    .サービス種類 = Left(.サービス種類, 2)
                End If

                Dim jigyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(.サービス種類))
                .FK_事業所 = jigyo.PK_サービス事業者
                .事業所番号 = jigyo.事業所番号

                .名称 = "特別療養費"
                ' Count is fixed at 1, and the billed units hold units × count.
                .請求単位数 = g._p合計_保険分_単位数X回数
                .単位数単価 = g._p保険単価 * 100
                .費用総額 = g._p合計_費用総額
                .回数 = 1 '1とする
                .保険請求額 = g._p合計_保険分_請求額
                .公費負担額 = g._p合計_公費1_請求額 + g._p合計_公費2_請求額 + g._p合計_公費3_請求額
                .公費本人負担額 = g._p合計_公費1_本人負担額 + g._p合計_公費2_本人負担額 + g._p合計_公費3_本人負担額
                .利用者負担額 = g._p合計_利用者負担額
                ' 社福軽減分 and 制度３軽減分 come from the base record as 0, so this equals the user burden
                ' plus the public self-pay.
                .利用者分総額 = .利用者負担額 + .公費本人負担額 - (.社福軽減分 - .制度３軽減分)

            End With
            io売上情報データ_リスト.Add(sr)
        End If

        If i1行データ.TMS_特定治療_合計行 Is Nothing = False Then

            Dim tok As cデータ_特定治療 = i1行データ.TMS_特定治療_合計行
            toalData = cデータ_売上データ.c売上データ.Clone(iOrgTMS_データ)

            With toalData

                .レコード区分 = en.enumToString(c売上データ.enレコード区分.特定治療, True)
                .サービス種類 = 特別療養費と特定治療.Convert療養費_30日超to標準サービス種類コード(tok._pサービス種類)

                '短期系合計サービス種類は「1」がうしろに付く決まり
                If 特別療養費と特定治療.Is療養費_短期合計サービス種類コード(.サービス種類) Then
                    .サービス種類 = Left(.サービス種類, 2)
                End If

                Dim jigyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(.サービス種類))
                .FK_事業所 = jigyo.PK_サービス事業者
                .事業所番号 = jigyo.事業所番号

                .名称 = "特定治療"
                .請求単位数 = tok._p合計_保険分_単位数X回数
                .単位数単価 = tok._p保険単価 * 100
                .費用総額 = tok._p合計_費用総額
                .回数 = 1
                .保険請求額 = tok._p合計_保険分_請求額
                .公費負担額 = tok._p合計_公費1_請求額 + tok._p合計_公費2_請求額 + tok._p合計_公費3_請求額
                .公費本人負担額 = tok._p合計_公費1_本人負担額 + tok._p合計_公費2_本人負担額 + tok._p合計_公費3_本人負担額
                .利用者負担額 = tok._p合計_利用者負担額
                .利用者分総額 = .利用者負担額 + .公費本人負担額 - (.社福軽減分 - .制度３軽減分)
            End With

            io売上情報データ_リスト.Add(toalData)
        End If


    End Sub

    ''' <summary>
    ''' 30日超が発生している場合、サービスが複数発生する
    ''' </summary>
    Private Sub s_set_ショートステイ30日超分(ByVal io売上情報データ_リスト As List(Of c売上データ), ByVal i利用者請求書_データ As cデータ_請求_利用者請求書,
                                 ByVal iOrgTMS_データ As c売上データ, ByVal cr As cCashRiyosya)

        Dim toalData As cデータ_売上データ.c売上データ
        Dim ha As cCashHokensyo

        With i利用者請求書_データ

            ' No over-30-day schedule means no record.
            If .Is30日超スケジュールあり = False Then
                Return
            End If


            toalData = cデータ_売上データ.c売上データ.Clone(iOrgTMS_データ)

            toalData.レコード区分 = en.enumToString(c売上データ.enレコード区分.ショートステイ30日超, True)

            '後ろに"1"がもう一つついている
            toalData.サービス種類 = .TMS_30日超スケジュール_サービス種類
            Dim jigyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(.TMS_30日超スケジュール_サービス種類))
            toalData.FK_事業所 = jigyo.PK_サービス事業者
            toalData.事業所番号 = jigyo.事業所番号

            toalData.名称 = "30日超過分"

            '==============================================================================================
            '請求単位数は、単位数x回数で算出される
            '　回数=1 単位単価=単位数になるように設定
            '-------------------------------------------------------------------------------------
            toalData.請求単位数 = .短期_30日超スケジュール_合計単位数
            toalData.単位数単価 = .短期_30日超スケジュール_計算用単価
            toalData.費用総額 = .短期_30日超スケジュール_自費負担額
            toalData.回数 = 1
            toalData.利用者負担額 = toalData.費用総額
            toalData.利用者分総額 = toalData.利用者負担額

            Dim サービス利用日リスト As String = ""

            ' The total day count is fixed at 1. The per-level and per-stage counters below count
            ' the flagged days instead.
            toalData.実日数 = 1
            toalData.実日数_要支援１ = 0
            toalData.実日数_要支援２ = 0
            toalData.実日数_要介護１ = 0
            toalData.実日数_要介護２ = 0
            toalData.実日数_要介護３ = 0
            toalData.実日数_要介護４ = 0
            toalData.実日数_要介護５ = 0
            toalData.実日数_自立 = 0
            toalData.実日数_第１段階 = 0
            toalData.実日数_第２段階 = 0
            toalData.実日数_第３段階 = 0
            toalData.実日数_第４段階 = 0

            For ii As Integer = 1 To 31

                If IsNothing(.短期系30日超_サービス利用日リスト(ii)) OrElse .短期系30日超_サービス利用日リスト(ii).Equals("") Then
                    サービス利用日リスト &= "0"
                Else
                    サービス利用日リスト &= "1"

                    Dim kijunbi As Date

                    ' Rebuilds each date from the base record's year-month integer, skipping day
                    ' numbers past the month end.
                    If DateJpModule.IsDate(String.Concat((toalData.対象年月 \ 100).ToString, "/", (toalData.対象年月 Mod 100).ToString, "/", ii.ToString)) Then
                        kijunbi = CDate(String.Concat((toalData.対象年月 \ 100).ToString, "/", (toalData.対象年月 Mod 100).ToString, "/", ii.ToString))

                        ha = cr.GetHokensyoInf(kijunbi, True, "")

                        Select Case ha.Yokaigodo
                            Case "要介護１" : toalData.実日数_要介護１ += 1
                            Case "要介護２" : toalData.実日数_要介護２ += 1
                            Case "要介護３" : toalData.実日数_要介護３ += 1
                            Case "要介護４" : toalData.実日数_要介護４ += 1
                            Case "要介護５" : toalData.実日数_要介護５ += 1
                            Case "要支援１" : toalData.実日数_要支援１ += 1
                            Case "要支援２" : toalData.実日数_要支援２ += 1
                            Case Else : toalData.実日数_自立 += 1
                        End Select
                        ' An insured number starting with "H" gives stage 1. Otherwise get負担段階
                        ' decides, and an empty result counts as stage 4.
                        Select Case Mid(.被保険者番号, 1, 1)
                            Case "H"
                                toalData.実日数_第１段階 += 1

                            Case Else '"2" "3" "4" "5"
                                Select Case Me.get負担段階(.FK_利用者, kijunbi)
                                    Case "1.第一段階"
                                        toalData.実日数_第１段階 += 1
                                    Case "2.第二段階"
                                        toalData.実日数_第２段階 += 1
                                    Case "3.第三段階"
                                        toalData.実日数_第３段階 += 1
                                    Case Else
                                        toalData.実日数_第４段階 += 1
                                End Select
                        End Select

                    End If

                End If
            Next
            toalData.サービス利用日リスト = サービス利用日リスト
            ' The schedule's treatment-improvement units are recorded as out-of-insurance units.
            toalData.処遇改善加算_保険外 = .短期_30日超スケジュール_処遇改善加算合計単位数
            io売上情報データ_リスト.Add(toalData)
            m利用者請求書_売上データ_短期30日超_リスト.Add(toalData)
        End With
    End Sub

    ''' <summary>
    ''' 付帯の項目は特定入所者サービス費の場合がある（食費、居住費)
    ''' </summary>
    ''' <param name="i付帯サービス"></param>
    ''' <returns></returns>
    Private Function is付帯サービスは特定入所者サービス費の食費_居住費(ByVal i付帯サービス As cデータ_請求_利用者請求書.c請求_1行分_データ) As Boolean

        ' A line counts as a special-resident food or residence charge when it has ancillary data
        ' and its special-resident category is not 対象外.
        If i付帯サービス.TMS_付帯または居住サービス Is Nothing _
                OrElse i付帯サービス._pあさひ荘請求書専用_特定入所者情報_区分 = cデータ_登録_保険外サービス.en居住費または食費.対象外 Then
            Return (False)
        Else
            Return (True)
        End If
    End Function

    ''' <summary>
    ''' Builds a special-resident record from a food or residence ancillary line, or reuses a
    ''' matching one, then settles it by burden stage.
    ''' </summary>
    Private Sub s_make_特定入所者サービス費_第4段階か限度額以下(ByVal io特定入所者サービス費_リスト As List(Of c売上データ), ByVal iOrgTMS_データ As c売上データ, ByVal i1行分データ As cデータ_請求_利用者請求書.c請求_1行分_データ)
        Dim tw付帯データ As cデータ_請求_利用者請求書.c付帯_保険外サービス_データ = i1行分データ.TMS_付帯または居住サービス
        If tw付帯データ Is Nothing Then tw付帯データ = New cデータ_請求_利用者請求書.c付帯_保険外サービス_データ


        Dim sr As c売上データ = c売上データ.Clone(iOrgTMS_データ)

        Dim tw段階 As String


        With sr
            .レコード区分 = en.enumToString(c売上データ.enレコード区分.特定入所者サービス費, True)
            If tw付帯データ._p介護保険算定区分_食費または居住費 = cデータ_登録_保険外サービス.en居住費または食費.食費 Then
                ' The code is a template whose "{0}" becomes the service type, or "27" and "28"
                ' for "2A" and "2B" in the 介護医療院 edition. Food at service type "54" gives "5411".
                ' Residence codes 21 to 24 follow the room type.
                .コード = "{0}11"
            ElseIf tw付帯データ._p介護保険算定区分_食費または居住費 = cデータ_登録_保険外サービス.en居住費または食費.居住費 Then
                If tw付帯データ.介護保険算定区分 = cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室 Then
                    .コード = "{0}21"
                ElseIf tw付帯データ.介護保険算定区分 = cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室的多床室 Then
                    .コード = "{0}22"
                ElseIf tw付帯データ.介護保険算定区分 = cデータ_登録_保険外サービス.en居住費または食費_詳細.個室 Then
                    .コード = "{0}23"
                ElseIf tw付帯データ.介護保険算定区分 = cデータ_登録_保険外サービス.en居住費または食費_詳細.多床室 Then
                    .コード = "{0}24"
                End If
            End If
            .サービス種類 = tw付帯データ.サービス種類
            If Is介護医療院版 Then
                If tw付帯データ.サービス種類.Equals("2A") Then
                    .コード = String.Format(.コード, "27")

                ElseIf tw付帯データ.サービス種類.Equals("2B") Then
                    .コード = String.Format(.コード, "28")
                Else
                    .コード = String.Format(.コード, tw付帯データ.サービス種類)
                End If
            Else
                .コード = String.Format(.コード, tw付帯データ.サービス種類)
            End If

            .名称 = f_get特定入所者サービス費_サービス名称(.コード)
            Dim jigyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(tw付帯データ.サービス種類))
            .FK_事業所 = jigyo.PK_サービス事業者
            .事業所番号 = jigyo.事業所番号

            .回数 = tw付帯データ.個数
            .単位数単価 = tw付帯データ.単価 * 100
            .限度額超過分金額 = 0
            .社福軽減分 = 0
            .費用総額 = tw付帯データ.金額
            ' Insurance is what remains of the cost after the user burden and public share. A cost
            ' of 41,400 with user 11,700 and public 0 gives 29,700.
            .利用者負担額 = i1行分データ.あさひ荘請求書専用_特定入所者情報_利用者負担額 '真の利用者負担額 .費用総額 - .保険請求額 - .公費負担額
            .公費負担額 = i1行分データ.あさひ荘請求書専用_保険分公費調整後の利用者負担額 '特定入所者に見える介護保険と公費分
            .保険請求額 = .費用総額 - .利用者負担額 - .公費負担額
            .公費本人負担額 = 0
            .利用者分総額 = .利用者負担額

        End With

        ' An earlier record with the same user, code and unit price is reused. The fresh record,
        ' with its amounts, is then dropped, and only the stage handling below applies to the
        ' earlier one.
        Dim bIsAdd As Boolean = False
        For Each w売上データ As cデータ_売上データ.c売上データ In io特定入所者サービス費_リスト
            If w売上データ.FK_利用者 = sr.FK_利用者 AndAlso
               w売上データ.コード = sr.コード AndAlso
               w売上データ.単位数単価 = sr.単位数単価 Then
                sr = w売上データ
                bIsAdd = True
                Exit For
            End If
        Next

        If bIsAdd = False Then
            io特定入所者サービス費_リスト.Add(sr)
        End If

        With sr
            tw段階 = Replace(iOrgTMS_データ.利用者負担段階, "第", "")
            ' Stages 1 to 3 keep the special-resident record and get a facility burden of count ×
            ' (facility price − unit price). Any other stage turns it into a kind-6 ancillary
            ' record, which stays in the side list and is still inserted and summed.
            If 1 <= fc.ToInt(tw段階, False) AndAlso fc.ToInt(tw段階, False) <= 3 Then
                .特定入所者サービス費施設負担額 = tw付帯データ.個数 * (tw付帯データ.施設で定めた単価 - tw付帯データ.単価)

            Else
                .レコード区分 = en.enumToString(c売上データ.enレコード区分.付帯, True)

                .コード = tw付帯データ.保険外サービスコード
                If fc.s文字関係.Is全部数字(Mid(.コード, 1, 1)) Then

                Else
                    .コード = Mid(.コード, 2)
                End If

                .名称 = tw付帯データ.サービス名称

                Dim code2 As String = ""
                Dim name2 As String = ""
                ' Codes joined with "." are sorted and realigned with their names.
                Editコードおよび名称(.コード, .名称, code2, name2)


                .コード = code2
                .名称 = name2

            End If

        End With


    End Sub
    ''' <summary>
    ''' 特定入所者サービス費の社福軽減分を按分する
    ''' </summary>
    ''' <param name="io特定入所者サービス費_リスト"></param>
    ''' <param name="i1行データ"></param>
    ''' <returns>対象の場合true</returns>
    Private Function f_do特定入所者サービス費の社福軽減分を按分する(ByVal io特定入所者サービス費_リスト As List(Of c売上データ), ByVal iFK_利用者 As String, ByVal i1行データ As cデータ_請求_利用者請求書.c請求_1行分_データ, ByVal iサービス種類_短期系 As Boolean, ByVal iサービス種類_入所系 As Boolean) As Boolean
        If i1行データ.あさひ荘請求書専用_行データ_タイプ = cデータ_請求_利用者請求書.en行データ_タイプ.社会福祉減額分_食費 OrElse
            i1行データ.あさひ荘請求書専用_行データ_タイプ = cデータ_請求_利用者請求書.en行データ_タイプ.社会福祉減額分_居住費 Then
        Else
            Return (False)
        End If

        '現在の利用者負担額は社福軽減後の値で計算されている。
        Dim 利用者負担額 As Integer = System.Math.Abs(i1行データ.利用者負担額)
        Dim 軽減率 As Integer = fc.ToInt(i1行データ.補足情報, False)

        Dim 首位のデータ As c売上データ = Nothing

        For Each data As cデータ_売上データ.c売上データ In io特定入所者サービス費_リスト
            With data
                If iFK_利用者 = .FK_利用者 Then
                Else
                    Continue For
                End If
                ' Food reductions match only codes whose characters 3 and 4 are "11". Residence
                ' reductions match every other code of this user.
                If i1行データ.あさひ荘請求書専用_行データ_タイプ = cデータ_請求_利用者請求書.en行データ_タイプ.社会福祉減額分_食費 Then
                    If "11" = Mid(.コード, 3, 2) Then
                    Else
                        Continue For
                    End If
                End If
                If i1行データ.あさひ荘請求書専用_行データ_タイプ = cデータ_請求_利用者請求書.en行データ_タイプ.社会福祉減額分_居住費 _
                    AndAlso "11" = Mid(.コード, 3, 2) Then
                    '居住費だが、食費に該当するもの
                    Continue For
                End If

                ' Only records built from transmitted items carry the flags. Food and residence
                ' records built from ancillary lines never match here.
                If (iサービス種類_短期系 AndAlso ._Is短期系) OrElse (iサービス種類_入所系 AndAlso ._Is入所系) Then
                Else
                    Continue For
                End If

                If 首位のデータ Is Nothing Then 首位のデータ = data

                ' Example: budget 3,000 at 25 % over user burdens of 11,700 and 5,000. The first
                ' record takes 2,925, leaving 75. The second would take 1,250, which exceeds the
                ' 75 left, so it is skipped.
                Dim 軽減額 As Integer = Fix(.利用者負担額 * 軽減率 / 100)

                If 軽減額 <= 利用者負担額 Then
                    ' Assignment, not addition, so a second reduction line for the same record
                    ' replaces the first.
                    .社福軽減分 = 軽減額
                    .利用者分総額 -= 軽減額
                    利用者負担額 -= 軽減額
                Else
                    '軽減額が既利用者負担額を上回る事態はありえない
                    '金額が確定してしまうため
                End If


                If .社福軽減分 > 0 Then
                    If Not Me.dc社福軽減あり利用者.ContainsKey(.FK_利用者) Then
                        Me.dc社福軽減あり利用者.Add(.FK_利用者, New List(Of String))
                    End If
                    If Not Me.dc社福軽減あり利用者(.FK_利用者).Contains(.サービス種類) Then
                        Me.dc社福軽減あり利用者(.FK_利用者).Add(.サービス種類)
                    End If

                End If
            End With
        Next

        ' Any remainder goes to the first matched record. In the example above the first record
        ' ends with 2,925 + 75 = 3,000.
        If 0 < 利用者負担額 Then

            If 首位のデータ Is Nothing = False Then
                With 首位のデータ
                    .社福軽減分 += 利用者負担額
                    .利用者分総額 -= 利用者負担額
                End With
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' 特定入所者サービス費の公費本人負担分を按分する
    ''' </summary>
    ''' <param name="io特定入所者サービス費_リスト"></param>
    ''' <param name="i1行データ"></param>
    ''' <returns>対象の場合true</returns>
    Private Function f_do特定入所者サービス費の公費本人負担分を按分する(ByVal io特定入所者サービス費_リスト As List(Of c売上データ), ByVal iFK_利用者 As String, ByVal i1行データ As cデータ_請求_利用者請求書.c請求_1行分_データ) As Boolean
        If i1行データ.あさひ荘請求書専用_行データ_タイプ = cデータ_請求_利用者請求書.en行データ_タイプ.特定入所者サービス費_公費本人負担分 Then
        Else
            Return (False)
        End If

        Dim 利用者負担額 As Integer = i1行データ.利用者負担額


        For Each data As cデータ_売上データ.c売上データ In io特定入所者サービス費_リスト
            With data
                If iFK_利用者 = .FK_利用者 Then
                Else
                    Continue For
                End If

                ' Example: 1,000 over public amounts of 600 and 800 gives 600, then 400. Later
                ' records get 0, which overwrites any earlier value.
                Dim 今回の公費本人負担額 As Integer = Math.Min(.公費負担額, 利用者負担額)

                利用者負担額 -= 今回の公費本人負担額

                .公費本人負担額 = 今回の公費本人負担額

                ' The part moved from the public share into the user's self-pay raises the user
                ' total by the same amount.
                .公費負担額 -= .公費本人負担額
                .利用者分総額 += .公費本人負担額
            End With
        Next

        Return True
    End Function

    ''' <summary>
    ''' アップロード情報として提出するために変換
    ''' </summary>
    ''' <param name="iサービス種類"></param>
    ''' <param name="i対象年月日"></param>
    ''' <param name="iデフォルトサービス種類"></param>
    ''' <returns></returns>
    Private Function f_setサービス種類_アップロード情報用(ByVal iFK_利用者 As String, ByVal iサービス種類 As String, ByVal i対象年月日 As Date, ByVal iデフォルトサービス種類 As String) As String
        Dim ハードコードデフォルト種類 As String = "99"
        If "0" = iサービス種類 OrElse "" = iサービス種類 Then
            If "0" = iデフォルトサービス種類 OrElse "" = iデフォルトサービス種類 Then
                iデフォルトサービス種類 = ハードコードデフォルト種類
            End If
            iサービス種類 = iデフォルトサービス種類
        End If

        Dim r As String = iサービス種類


        Dim ra As cCashRiyosya = mCashManager.Get利用者情報(iFK_利用者)

        Dim ha As cCashHokensyo = ra.GetHokensyoInf(i対象年月日, True, "")

        ' Without any card the type is returned as given. Otherwise it is converted to the
        ' preventive form or back to the home-care form, depending on the card.
        If "" = ha.HihoNo Then
            'どの保険証も存在しない
            'サービス種類をそのまま戻す
        Else
            If ha.IsYobo Then
                '予防移行中
                r = c請求_基本.Get居宅To予防_サービス種類(r)
            Else
                '予防解消中
                r = c請求_基本.Get予防To居宅_サービス種類(r)
            End If
        End If

        Return (r)
    End Function

    ''' <summary>
    ''' Appends a sum record cloned from the first entry with its amounts zeroed. Fields not zeroed
    ''' here, such as code, count and reductions, keep the first entry's values.
    ''' </summary>
    Private Sub s_sum_特定入所者サービス費_合計(ByVal io特定入所者サービス費_リスト As List(Of c売上データ))
        Dim 合計データ As cデータ_売上データ.c売上データ

        If 0 = io特定入所者サービス費_リスト.Count Then
            Return
        End If

        合計データ = cデータ_売上データ.c売上データ.Clone(io特定入所者サービス費_リスト(0))
        With 合計データ
            .費用総額 = 0
            .利用者負担額 = 0
            .保険請求額 = 0
            .公費負担額 = 0
            .公費本人負担額 = 0
            .制度３軽減分 = 0
            .利用者分総額 = 0
        End With

        For Each data As cデータ_売上データ.c売上データ In io特定入所者サービス費_リスト
            With 合計データ
                .費用総額 += data.費用総額
                .利用者負担額 += data.利用者負担額
                .保険請求額 += data.保険請求額
                .公費負担額 += data.公費負担額
                .公費本人負担額 += data.公費本人負担額
                .制度３軽減分 += data.制度３軽減分
                ' The sum's user total is accumulated from each entry's user burden.
                .利用者分総額 += data.利用者負担額
            End With
        Next

        io特定入所者サービス費_リスト.Add(合計データ)

    End Sub

#Region "要介護状態データキャッシュ関連"

    ''' <summary>
    ''' Returns the stage for the first burden record whose period covers the date. Food limits of
    ''' 300, 390 and 650 map to stages 1 to 3, and any other limit to stage 4. Callers receive ""
    ''' when the user or a covering period is missing.
    ''' </summary>
    Private Function get負担段階(ByVal FK_利用者 As String, ByVal 対象日 As Date) As String
        Dim r As String = ""
        If dc負担額データ_特定入所者介護サービス費.ContainsKey(FK_利用者) = True Then
            For Each ks As stデータ_負担額データ In dc負担額データ_特定入所者介護サービス費(FK_利用者)


                If ks.有効期間_開始 <= 対象日 AndAlso ks.有効期間_終了 >= 対象日 Then

                    Select Case ks.特定負担限度額_食費
                        Case 300 : r = "1.第一段階"
                        Case 390 : r = "2.第二段階"
                        Case 650 : r = "3.第三段階"
                        Case Else : r = "4.第四段階"
                    End Select
                    Exit For

                End If
            Next
        End If
        Return (r)
    End Function

    ''' <summary>
    ''' Replaces the insurer dictionary with the non-deleted master rows. Dictionary.Add throws if
    ''' two rows share an insurer number.
    ''' </summary>
    Private Sub Getマスタデータ()
        Dim ad As FCLib.cAdo = FCLib.fc.AdoObj_Seq
        Dim sql As String = "SELECT * FROM M_登録情報_保険者 WHERE " _
                                    & "(レコード削除情報 IS NULL)"
        ad.GetRs(sql)

        dc保険者 = New Dictionary(Of String, String)
        While Not ad.EOF

            dc保険者.Add(ad.GetString("保険者番号"), ad.GetString("保険者名"))

            ad.MoveNext()
        End While

    End Sub

    ''' <summary>
    ''' Appends a prebuilt record and files it by kind. Kind 1 goes to the insurance total list, 9
    ''' to the over-30-day list, and 6, 7 and 8 to the out-of-insurance list. Other kinds stay in
    ''' the main list only.
    ''' </summary>
    Public Sub Add売上データリスト(ByVal data As c売上データ)
        m利用者請求書_売上データ_リスト.Add(data)
        If fc.ToInt(data.レコード区分, False) = 1 Then
            m利用者請求書_売上データ_介護保険合計_リスト.Add(data)
        ElseIf fc.ToInt(data.レコード区分, False) = 9 Then
            m利用者請求書_売上データ_短期30日超_リスト.Add(data)
        ElseIf fc.ToInt(data.レコード区分, False) = 8 OrElse
               fc.ToInt(data.レコード区分, False) = 6 OrElse
               fc.ToInt(data.レコード区分, False) = 7 Then
            m利用者請求書_売上データ_保険外_リスト.Add(data)
        End If
    End Sub

#End Region
    ''' <summary>
    ''' True when any admission record covers the date. Both ends are inclusive, and a null
    ''' discharge date means still admitted. Missing or empty data gives False.
    ''' </summary>
    Private Function Is入所中(ByVal cr As cCashRiyosya, ByVal kijunbi As Date) As Boolean

        If IsNothing(cr) OrElse IsNothing(cr._入退所情報_リスト) Then Return (False)
        If 0 = cr._入退所情報_リスト.Count Then Return (False)
        For Each nyutai As cデータ_入退所情報 In cr._入退所情報_リスト

            If kijunbi >= nyutai.入所日 AndAlso (kijunbi <= nyutai.退所日 OrElse mAdo.isNullDate(nyutai.退所日)) Then
                '入所中
                Return True
            End If

        Next
        Return False
    End Function

    ''' <summary>
    ''' Returns the service type of the first insurance total record for that user and invoice ID,
    ''' or "" when there is none.
    ''' </summary>
    Public Function Get合計データサービス種類(ByVal FK_利用者 As String, ByVal 請求書ID As Integer) As String

        If IsNothing(m利用者請求書_売上データ_介護保険合計_リスト) Then Return ("")

        For Each w売上データ As c売上データ In m利用者請求書_売上データ_介護保険合計_リスト
            If w売上データ.FK_利用者.Equals(FK_利用者) AndAlso w売上データ.請求書ID.Equals(請求書ID) Then
                Return (w売上データ.サービス種類)
            End If

        Next

        Return ""
    End Function

    ''' <summary>
    ''' Checks slots 3, 2 and 1 in that order. The first one with a start date on or before the
    ''' reference day gives the care manager. With none, the result is "".
    ''' </summary>
    Private Function Get担当ケアマネ(ByVal hd As cCashHokensyo, ByVal kijunbi As Date) As String

        Dim iKetteigo_Tantososya As String = ""
        If mAdo.isNullDate(hd.JigyosyoNo43_KaisiBi_3) = False AndAlso hd.JigyosyoNo43_KaisiBi_3 <= kijunbi Then
            iKetteigo_Tantososya = hd.JigyosyoNo43_Tanto_3

        ElseIf mAdo.isNullDate(hd.JigyosyoNo43_KaisiBi_2) = False AndAlso hd.JigyosyoNo43_KaisiBi_2 <= kijunbi Then
            iKetteigo_Tantososya = hd.JigyosyoNo43_Tanto_2

        ElseIf mAdo.isNullDate(hd.JigyosyoNo43_KaisiBi_1) = False AndAlso hd.JigyosyoNo43_KaisiBi_1 <= kijunbi Then
            iKetteigo_Tantososya = hd.JigyosyoNo43_Tanto_1
        End If
        Return (iKetteigo_Tantososya)
    End Function

    ''' <summary>
    ''' コードは.区切りの場合がある
    ''' コードは必ず名称の項目数に等しい
    ''' </summary>
    ''' <param name="oCode"></param>
    ''' <param name="oName"></param>
    Private Sub Editコードおよび名称(ByVal iCode As String, ByVal iName As String, ByRef oCode As String, ByRef oName As String)
        Dim codes() As String
        Dim names() As String
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        If iCode.Contains(".") Then
            Dim dc As New Dictionary(Of String, String)

            codes = iCode.Split("."c)
            names = iName.Split("."c)

            ' A code with no matching name gets an empty name.
            For i = 0 To codes.Length - 1
                If names.Length > i Then
                    dc.Add(codes(i), names(i))
                Else
                    dc.Add(codes(i), "")
                End If
            Next

            If codes.Length < names.Length Then
                For j = codes.Length To names.Length - 1
                    dc(dc.Keys(dc.Keys.Count - 1)) &= names(j)
                Next
            End If


            Dim sortedCodes(dc.Count - 1) As String
            Dim sortedNames(dc.Count - 1) As String
            dc.Keys.CopyTo(sortedCodes, 0)
            dc.Values.CopyTo(sortedNames, 0)
            ' Sorting the code array also reorders the names, since Array.Sort moves the second
            ' array with the keys.
            Array.Sort(sortedCodes, sortedNames)

            oCode = ""
            oName = ""
            For k = 0 To sortedCodes.Length - 1
                If Not oCode.Equals("") Then
                    oCode &= "." & sortedCodes(k)
                Else
                    oCode = sortedCodes(k)
                End If
                ' After the first name, empty names are left out, so the name list can end up with
                ' fewer items than the code list.
                If Not oName.Equals("") Then
                    If Not sortedNames(k).Equals("") Then
                        oName &= "." & sortedNames(k)
                    End If

                Else
                    oName = sortedNames(k)
                End If
            Next

        Else
            ' A code without "." is returned unchanged together with its name.
            oCode = iCode
            oName = iName
        End If

    End Sub
End Class
