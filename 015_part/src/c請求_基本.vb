' Models one care-service billing line and builds two report tables from schedule lines. Make提供票
' folds each schedule line, and each of its option rows, into detail rows by filling a 9 × 32 day
' grid. Make別表 then groups those detail rows by office and code, or by office and type. It applies
' type and category limits, adds 特地加算 rows at 15% of their base and prices each group through
' calc別表_金額計算. Per-row counts and units live in nine-slot arrays, and rows are duplicated by
' reflection through a static field list that is filled on first use. The public-expense entries
' passed in are changed as rows are priced, because their remaining personal burden is used up row
' by row, so row order decides which row absorbs it.
Imports FCLib

Public Class c請求_基本
    ''' <summary>
    ''' Only the first non-none code sticks: Set請求_基本_エラーコード ignores later codes once this differs
    ''' from エラー_なし.
    ''' </summary>
    Public エラーコード As en.請求_基本_エラーコード
    ''' <summary>
    ''' Set to True by the master-row constructor when it receives an empty 更新キー; the option-row
    ''' constructor does not set it.
    ''' </summary>
    Public IsUpdate As Boolean = False
    Public Is明細行 As Boolean = False
    Public Is合計行 As Boolean = False
    Public Isオプション行 As Boolean = False
    Public Is30日超スケジュール As Boolean = False
    ''' <summary>
    ''' Schedule line this option row was built from; Equals_提供票 compares this parent's dates
    ''' instead of the option row's own.
    ''' </summary>
    Public 親データ As c請求_基本 = Nothing
    Public Is通院乗降 As Boolean = False
    ''' <summary>
    ''' Together with types 38 and 39, the 夜間訪問 base line, 保険外 one-off lines, short-stay types and
    ''' 福祉用具, this makes Is期間あり_スケジュール True, which makes day filling walk the whole range instead of
    ''' one day.
    ''' </summary>
    Public Is小規模多機能_期間あり_スケジュール As Boolean = False
    Public Is保険外_一回単位_スケジュール As Boolean = False
    ''' <summary>
    ''' Filled from the first character of the 送迎 argument in the option-row constructor: 1, 2 and 3
    ''' map to 迎え, 送り and 往復, anything else to なし.
    ''' </summary>
    Public 送迎加算区分 As FCLib.en.送迎加算_タイプ = FCLib.en.送迎加算_タイプ.なし
    Public ErrMsg As String = ""
    ''' <summary>
    ''' Counting rule; calc残り最大_回数 turns 一月につき into a monthly limit of 1 and uses the numeric enum
    ''' value as the limit for any other rule except the per-occurrence default.
    ''' </summary>
    Public 算定単位 As en.スケジュール_算定単位 = en.スケジュール_算定単位.一回または一日につき
    ''' <summary>
    ''' Dot-separated key; it must be non-empty for option rows and is rebuilt as 事業所番号.サービス種類 on
    ''' 合計行_事業所サービス種類別 total rows.
    ''' </summary>
    Public 利用提供票用集計キー As String = ""
    ''' <summary>
    ''' The only key either comparer reads when Make提供票 sorts the schedule list.
    ''' </summary>
    Public 画面表示用ソートキー As String = ""
    ''' <summary>
    ''' Every clone function replaces this with a new GUID string, so it identifies a row instance;
    ''' Make提供票 copies the schedule's key back onto a newly cloned detail row.
    ''' </summary>
    Public 更新キー As String = ""
    Public FK_事業所 As String = ""
    Public 国保連請求用_事業所名 As String = ""
    Public 国保連請求用_事業所郵便番号 As String = ""
    Public 国保連請求用_事業所住所 As String = ""
    Public 国保連請求用_事業所電話番号 As String = ""
    Public 国保連請求用_事業所FAX番号 As String = "?X?"
    Public 提供票用_事業所名 As String = ""
    Public サービス種類用_事業所名 As String = ""
    Public 事業所番号 As String = ""
    Public 地域区分 As String = ""
    Public 事業区分 As String = ""
    Public 種類23or26_施設区分 As String = ""
    ''' <summary>
    ''' Percentage discount; 0 means no discount, and calc明細行_回数およびサービス単位数金額まで derives 割引後単位数 from
    ''' it.
    ''' </summary>
    Public 事業所_割引率 As Double = 0
    Public Is特地加算事業所 As Boolean = False
    Public サービス種類 As String = ""
    Public サービスコード As String = ""
    Public サービス名称 As String = ""
    ''' <summary>
    ''' Units per occurrence taken from the service master by type plus code in the option-row
    ''' constructor.
    ''' </summary>
    Public サービス単位数 As Integer = 0
    ''' <summary>
    ''' Only the day-of-month of these dates indexes grid columns; the start's year and month are
    ''' used for every grid day that DateSerial builds.
    ''' </summary>
    Public サービス開始_日時 As DateTime = Nothing
    Public サービス終了_日時 As DateTime = Nothing
    Public 摘要 As String = ""
    Public サービス実日数 As Integer
    Public Is日割タイプ As Boolean = False
    ''' <summary>
    ''' Integer.MinValue until set; for 日割 rows the totals routine copies it directly into the
    ''' month-total cell of grid row 0.
    ''' </summary>
    Public 日割_日数 As Integer = Integer.MinValue
    ''' <summary>
    ''' Day-of-month bounds of the 日割 range; they are combined with the start's year and month to
    ''' count public-expense days, and calc残り最大_回数 compares them between rows.
    ''' </summary>
    Public 日割_サービス開始日付 As Integer = 0
    Public 日割_サービス終了日付 As Integer = 0
    ''' <summary>
    ''' A VB array bound of 31 gives 32 elements, index 0 to 31.
    ''' </summary>
    Public 日割_月間リスト(31) As String
    ''' <summary>
    ''' Discounted units per occurrence; the totals routine resets it to 0 when there is no
    ''' discount, so only discounted rows keep a non-zero value afterwards.
    ''' </summary>
    Public 割引後単位数 As Integer = 0
    ''' <summary>
    ''' Nine slots: 0 overall, 1 first public program only, 2 second only, 3 third only, 4 first and
    ''' second, 5 first and third, 6 second and third, 7 all three, 8 actual occurrences. Every
    ''' nine-element array of this class, and the rows of the day grid, use the same indexing.
    ''' </summary>
    Public 公費含む回数 As Integer() = New Integer() {0, 0, 0, 0, 0, 0, 0, 0, 0}
    Public 公費含むサービス単位数_金額 As Integer() = New Integer() {0, 0, 0, 0, 0, 0, 0, 0, 0}
    ''' <summary>
    ''' Units above the per-type limit, set from slot 0 in Make別表; calc別表_金額計算 charges them to the
    ''' user in full.
    ''' </summary>
    Public 種類支給限度基準を超える単位数 As Integer = 0
    Public 公費含む種類支給限度基準内単位数 As Integer() = New Integer() {0, 0, 0, 0, 0, 0, 0, 0, 0}
    ''' <summary>
    ''' Units above the category limit, including any 特地加算 excess carried over; also charged in full
    ''' as self-pay.
    ''' </summary>
    Public 区分支給限度基準を超える単位数 As Integer = 0
    Public 公費含む区分支給限度基準内単位数 As Integer() = New Integer() {0, 0, 0, 0, 0, 0, 0, 0, 0}
    ''' <summary>
    ''' Units the user pays in full; Make別表 adds 30日超 units here and sets it to 保険外_単価 times the
    ''' count for 保険外 detail rows.
    ''' </summary>
    Public 利用者全額負担分単位数 As Integer = 0
    ''' <summary>
    ''' Price per 100 units: cost is units × 単価 / 100, so 1055 means 10.55 per unit; filled by
    ''' Get単位数単価.
    ''' </summary>
    Public 単位数単価 As Integer = 0
    Public 費用総額 As Integer = 0
    ''' <summary>
    ''' Percentage such as 90; a value of 0 takes special branches in calc別表_金額計算.
    ''' </summary>
    Public 保険給付率 As Double = 0
    Public Is生活保護単独受給者 As Boolean = False
    Public 保険給付額 As Integer = 0
    Public 利用者負担額_保険対象分 As Integer = 0
    Public 利用者負担額_全額自費分 As Integer = 0
    ''' <summary>
    ''' Three slots ordered as the full public-expense list passed to calc別表_金額計算, not the list
    ''' filtered by service type.
    ''' </summary>
    Public 公費請求額 As Integer() = New Integer() {0, 0, 0}
    Public 公費本人負担額 As Integer() = New Integer() {0, 0, 0}
    Public 公費含む区分支給限度対象外_単位数 As Integer() = New Integer() {0, 0, 0, 0, 0, 0, 0, 0, 0}
    Public 公費含む公費別請求額 As Integer() = New Integer() {0, 0, 0, 0, 0, 0, 0, 0, 0}
    Public 公費含む利用者負担額 As Integer() = New Integer() {0, 0, 0, 0, 0, 0, 0, 0, 0}
    ''' <summary>
    ''' -1 marks an unset 福祉用具 price or serial; Equals_別表 compares these, together with the product
    ''' code, to keep different items apart.
    ''' </summary>
    Public 福祉用具用_単価 As Integer = -1
    Public 福祉用具用_特地加算のための運搬費 As Integer = 0
    Public 福祉用具用_連番 As Integer = -1
    Public 福祉用具用_商品コード As String = ""
    Public 保険外コード As String = ""
    Public 保険外_単価 As Integer
    ''' <summary>
    ''' Per-row day grid: the row index follows 公費含む回数, column 0 holds the month total and columns 1
    ''' to 31 the days.
    ''' </summary>
    Public 日付リスト As c請求_日付 = New c請求_日付()
    Public 公費計算用_データ As c公費計算用_データ = New c公費計算用_データ()
    ''' <summary>
    ''' Shared reflection cache of the fields the clone functions copy; it is empty until the first
    ''' clone fills it from mClassPool, and every instance uses the same list.
    ''' </summary>
    Private Shared mPublicFieldList As System.Reflection.FieldInfo() = New System.Reflection.FieldInfo(-1) {}

    Public Sub Set請求_基本_エラーコード(ByVal errCode As en.請求_基本_エラーコード)
        If エラーコード = en.請求_基本_エラーコード.エラー_なし Then エラーコード = errCode
    End Sub

    ''' <summary>
    ''' Builds a three-line error text joined by vbCr: the service type label (or the raw type
    ''' marked as unknown), the date span, and the office number with the office's individual name
    ''' from the cache.
    ''' </summary>
    Public Function Edit_エラーメッセージ() As String
        Dim msg As String = ""
        Dim jigyosyo As cCashJigyosyo
        With Me
            ' Left(.サービス種類, 2) is a String, so the string overload runs and non-numeric types such
            ' as 2A resolve as well.
            msg = Getサービス種類名称(Left(.サービス種類, 2), en.Getサービス種類名称_オプション.番号つき)
            If "" = msg Then msg = "サービス種類不明：" & .サービス種類
            ' Period schedules show the start date and the end day-of-month; other schedules show
            ' the start date-time and the end time.
            If .Is期間あり_スケジュール Then
                msg = msg & vbCr & fc.d日付関係.和暦YMD(.サービス開始_日時, False) & " ～ " & CStr(fc.d日付関係.日付D_Int(.サービス終了_日時)) & "日"
            Else
                msg = msg & vbCr & fc.d日付関係.和暦YMDHM(.サービス開始_日時) & " ～ " & fc.d日付関係.H時M分(.サービス終了_日時, False)
            End If
            ' The office comes from the cache by FK key and is used without a check, so the key
            ' must resolve.
            jigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(.FK_事業所)
            msg = msg & vbCr & jigyosyo.事業所番号 & " " & jigyosyo.GetKobetuMeisyo(Left(.サービス種類, 2))
        End With
        Return msg
    End Function

    ''' <summary>
    ''' True for code 8000 in types 11, 12, 13, 61, 62, 63 and 71, and for any code starting with 80
    ''' in 福祉用具 types 17 and 67. Such rows are kept apart when grouping, and their units are derived
    ''' from other rows.
    ''' </summary>
    Public ReadOnly Property Is特地加算行() As Boolean
        Get
            Dim syurui As Integer = fc.ToInt(サービス種類, False)
            If 11 = syurui OrElse 12 = syurui OrElse 13 = syurui OrElse 61 = syurui OrElse 62 = syurui OrElse 63 = syurui OrElse 71 = syurui Then
                If "8000" = サービスコード Then Return True
            ElseIf 17 = syurui OrElse 67 = syurui Then
                If "80" = Mid(サービスコード, 1, 2) Then Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Types 73 or 75 with code 6300.
    ''' </summary>
    Public ReadOnly Property Is小規模多機能_初期加算_スケジュール() As Boolean
        Get
            Return (73 = fc.ToInt(サービス種類, False) OrElse 75 = fc.ToInt(サービス種類, False)) AndAlso "6300" = サービスコード
        End Get
    End Property

    Public ReadOnly Property Is夜間訪問_基本_スケジュール() As Boolean
        Get
            Return 71 = fc.ToInt(サービス種類, False) AndAlso "1111" = サービスコード
        End Get
    End Property

    Public ReadOnly Property Is保険外サービス() As Boolean
        Get
            Return 99 = fc.ToInt(サービス種類, False)
        End Get
    End Property

    ''' <summary>
    ''' Whole-range schedules: types 38 and 39, the flag-driven 小規模多機能 and 保険外 one-off cases, the
    ''' 夜間訪問 base line, short-stay types 21–26 and 福祉用具. Such lines fill every day of their span and
    ''' compare equal in Equals_提供票 whatever their dates.
    ''' </summary>
    Public ReadOnly Property Is期間あり_スケジュール() As Boolean
        Get
            Dim syurui As Integer = fc.ToInt(サービス種類, False)
            If 38 = syurui OrElse 39 = syurui OrElse Is小規模多機能_期間あり_スケジュール OrElse Is夜間訪問_基本_スケジュール OrElse Is保険外_一回単位_スケジュール OrElse Is短期系 OrElse Is福祉用具 Then
                Return True
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property Is短期系() As Boolean
        Get
            Dim syurui As Integer = fc.ToInt(サービス種類, False)
            If 21 <= syurui AndAlso syurui <= 26 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property Is福祉用具() As Boolean
        Get
            Dim syurui As Integer = fc.ToInt(サービス種類, False)
            If 17 = syurui OrElse 67 = syurui Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' Monthly-billed services: types 61, 65, 66, 73 and 75, and type 71 with code 1111 or 2111. A
    ''' 日割 row always yields False.
    ''' </summary>
    Public ReadOnly Property Is請求_月単位_サービス() As Boolean
        Get
            Dim syurui As Integer = fc.ToInt(サービス種類, False)
            If 61 = syurui OrElse 65 = syurui OrElse 66 = syurui OrElse 73 = syurui OrElse 75 = syurui OrElse (71 = syurui AndAlso ("1111" = サービスコード OrElse "2111" = サービスコード)) Then
                If Is日割タイプ Then Return False
                Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Debug summary: office key, start and end (with times only for non-period rows), type and
    ''' code, name, the slot-0 count with the actual count in parentheses, and the slot-0 units.
    ''' </summary>
    Public ReadOnly Property aDebugデータ内容() As String
        Get
            Dim s As String = ""
            s &= FK_事業所
            s &= " "
            s &= fc.d日付関係.__和暦YMD_MyDate内部用(サービス開始_日時, "")
            If Not Is期間あり_スケジュール Then s = s & " " & fc.d日付関係.時間HM(サービス開始_日時, False)
            s &= "～"
            s &= fc.d日付関係.__和暦YMD_MyDate内部用(サービス終了_日時, "")
            If Not Is期間あり_スケジュール Then s = s & " " & fc.d日付関係.時間HM(サービス終了_日時, False)
            s &= " "
            s &= Mid(サービス種類, 1, 2)
            s &= サービスコード
            s = s & "<" & サービス名称 & ">"
            s &= " "
            s &= CStr(公費含む回数(0))
            s = s & "(実:" & CStr(公費含む回数(8)) & ")"
            s &= " "
            s = s & "単:" & CStr(公費含むサービス単位数_金額(0))
            Return s
        End Get
    End Property

    Public ReadOnly Property a更新キー() As String
        Get
            Return 更新キー
        End Get
    End Property

    ''' <summary>
    ''' The base class has no option rows. Make提供票 calls this with 0, 1, 2 and so on until it gets
    ''' Nothing, for at most 100 indices, so a subclass returns its option rows by index.
    ''' </summary>
    Public Overridable Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        Return Nothing
    End Function

    ''' <summary>
    ''' Master-row constructor: stores the office data and type and takes the price from Get単位数単価 by
    ''' type and region. An empty 更新キー marks the row as new through IsUpdate.
    ''' </summary>
    Public Sub New(ByVal i更新キー As String, ByVal iFK_事業所 As String, ByVal i事業所番号 As String, ByVal i地域区分 As String, ByVal i事業区分 As String, ByVal i提供票用_事業所名 As String, ByVal iサービス種類用_事業所名 As String, ByVal i国保連請求用_事業所名 As String, ByVal i国保連請求用_事業所郵便番号 As String, ByVal i国保連請求用_事業所住所 As String, ByVal i国保連請求用_事業所電話番号 As String, ByVal i国保連請求用_事業所FAX番号 As String, ByVal i事業所_割引率 As Double, ByVal iIs特地加算事業所 As Boolean, ByVal i種類23or26_施設区分 As String, ByVal iサービス種類 As String)
        With Me
            .更新キー = i更新キー
            If .更新キー = "" Then IsUpdate = True
            .FK_事業所 = iFK_事業所
            .事業所番号 = i事業所番号
            .地域区分 = i地域区分
            ' Uses the argument rather than the field, because サービス種類 is assigned only at the end
            ' of the block.
            .単位数単価 = Get単位数単価(fc.ToInt(iサービス種類, False), .地域区分)
            .事業区分 = i事業区分
            .種類23or26_施設区分 = i種類23or26_施設区分
            .提供票用_事業所名 = i提供票用_事業所名
            .サービス種類用_事業所名 = iサービス種類用_事業所名
            .国保連請求用_事業所名 = i国保連請求用_事業所名
            .国保連請求用_事業所郵便番号 = i国保連請求用_事業所郵便番号
            .国保連請求用_事業所住所 = i国保連請求用_事業所住所
            .国保連請求用_事業所電話番号 = i国保連請求用_事業所電話番号
            .国保連請求用_事業所FAX番号 = i国保連請求用_事業所FAX番号
            fc._Assert(Not (iサービス種類 = ""), "請求：サービス種類(未設定)")
            .事業所_割引率 = i事業所_割引率
            .Is特地加算事業所 = iIs特地加算事業所
            .サービス種類 = iサービス種類
        End With
    End Sub

    ''' <summary>
    ''' Option-row constructor: copies office, price and type from the parent, keeps the parent as
    ''' 親データ, and fills name and units from the service master. The clone functions also use it,
    ''' passing the key MadeByClone.
    ''' </summary>
    Public Sub New(ByVal i親_請求_基本 As c請求_基本, ByVal iサービスコード As String, ByVal i利用提供票用集計キー As String, ByVal is30日超スケジュール As Boolean, Optional ByVal i算定単位 As en.スケジュール_算定単位 = en.スケジュール_算定単位.一回または一日につき, Optional ByVal i送迎 As String = "")
        Dim meisyo As String
        Dim tanni As Integer
        fc._Assert(Not (i親_請求_基本.サービス種類 = ""), "請求：サービス種類(未設定)")
        fc._Assert(Not (i親_請求_基本.FK_事業所 = ""), "請求：FK_事業所番号(未設定)")
        fc._Assert(Not (i親_請求_基本.事業所番号 = ""), "請求：事業所番号(未設定)")
        fc._Assert(Not (i利用提供票用集計キー = ""), "請求：利用提供票用集計キー(未設定)")
        With Me
            .Isオプション行 = True
            .Is30日超スケジュール = is30日超スケジュール
            .算定単位 = i算定単位
            ' Only the first character of i送迎 matters: for example, 3x gives 往復 and an empty
            ' string gives なし.
            Select Case Mid(i送迎, 1, 1)
                Case "1"
                    .送迎加算区分 = FCLib.en.送迎加算_タイプ.迎え
                Case "2"
                    .送迎加算区分 = FCLib.en.送迎加算_タイプ.送り
                Case "3"
                    .送迎加算区分 = FCLib.en.送迎加算_タイプ.往復
                Case Else
                    .送迎加算区分 = FCLib.en.送迎加算_タイプ.なし
            End Select
            .親データ = i親_請求_基本
            .FK_事業所 = i親_請求_基本.FK_事業所
            .事業所番号 = i親_請求_基本.事業所番号
            .事業所_割引率 = i親_請求_基本.事業所_割引率
            .提供票用_事業所名 = .親データ.提供票用_事業所名
            .サービス種類用_事業所名 = .親データ.サービス種類用_事業所名
            .単位数単価 = i親_請求_基本.単位数単価
            .サービス種類 = i親_請求_基本.サービス種類
            .サービスコード = iサービスコード
            .利用提供票用集計キー = i利用提供票用集計キー
            meisyo = ""
            tanni = 0
            ' The lookup key is the type text followed by the code text; for example, type 13 with
            ' code 1111 gives 131111.
            ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(サービス開始_日時, .サービス種類 & .サービスコード, meisyo, tanni)
            ' Convertサービス名称 may prefix the name for 30日超 rows, so that flag is set above before
            ' this call.
            .サービス名称 = .Convertサービス名称(meisyo)
            .サービス単位数 = tanni
        End With
    End Sub

    ''' <summary>
    ''' Shorthand for an option row with no 30日超 flag and no 送迎.
    ''' </summary>
    Public Sub New(ByVal i親_請求_基本 As c請求_基本, ByVal iサービスコード As String, ByVal i利用提供票用集計キー As String, Optional ByVal i算定単位 As en.スケジュール_算定単位 = en.スケジュール_算定単位.一回または一日につき)
        Me.New(i親_請求_基本, iサービスコード, i利用提供票用集計キー, False, i算定単位, "")
    End Sub

    ''' <summary>
    ''' Returns a new list holding the same entries in the same order. The type argument does not
    ''' filter, so callers can change the list's membership without touching the original.
    ''' </summary>
    Public Shared Function Adj公費リスト(ByVal iサービス種類 As Object, ByRef i公費リスト As List(Of c請求_公費情報)) As List(Of c請求_公費情報)
        Dim resultList As New List(Of c請求_公費情報)
        Dim kouhi As c請求_公費情報
        For Each kouhi In i公費リスト
            resultList.Add(kouhi)
        Next
        Return resultList
    End Function

    ''' <summary>
    ''' Adds one schedule's occurrences to a detail row's day grid, then recomputes the row totals.
    ''' Each day gets iAdd回数, capped by the remaining monthly allowance, in row 0, the uncapped
    ''' count in row 8, and the capped count again in the row for that day's public-expense
    ''' combination. Plain visits stop after the start day; period, 日割 and 送迎 schedules walk every
    ''' day to the end day.
    ''' </summary>
    Public Shared Sub Add明細行_日付リスト(ByRef i明細行 As c請求_基本, ByVal iサービス開始日 As DateTime, ByVal iサービス終了日 As DateTime, ByVal i残り最大_回数 As Integer, ByRef i公費リスト As List(Of c請求_公費情報), Optional ByVal is開始終了日時をセットする As Boolean = True, Optional ByVal iAdd回数 As Integer = 1, Optional ByVal Is月n回限定_回数セット可 As Boolean = False, Optional ByVal i送迎加算区分 As FCLib.en.送迎加算_タイプ = FCLib.en.送迎加算_タイプ.なし)
        ' A Nothing list is replaced by an empty one, and ByRef passes the new list back to the
        ' caller.
        If i公費リスト Is Nothing Then i公費リスト = New List(Of c請求_公費情報)
        Dim is日割開始日未計上 As Boolean
        Dim i開始日, i終了日, i回数, i日 As Integer
        Dim is公費対象() As Boolean
        Dim i実回数 As Integer
        With i明細行
            ' Null or reversed dates skip the grid filling, but the row totals are still
            ' recomputed below.
            If Not (mAdo.isNullDate(iサービス開始日) Or mAdo.isNullDate(iサービス終了日)) AndAlso iサービス開始日 <= iサービス終了日 Then
                Debug.Assert(iサービス開始日 <= iサービス終了日, "請求：オプション行：開始日と終了日が矛盾 開始：" & iサービス開始日 & " 終了：" & iサービス終了日)
                If is開始終了日時をセットする Then
                    .サービス開始_日時 = iサービス開始日
                    .サービス終了_日時 = iサービス終了日
                End If
                i開始日 = fc.d日付関係.日付D_Int(iサービス開始日)
                i終了日 = fc.d日付関係.日付D_Int(iサービス終了日)
                ' Days are day-of-month numbers, so a visit that crosses into the next month
                ' (start day 31, end day 1) would loop backwards; non-period rows clamp the end to
                ' the start day.
                If i終了日 < i開始日 AndAlso Not .Is期間あり_スケジュール Then i終了日 = i開始日
                is日割開始日未計上 = False
                ' A 日割 row whose range ends before the row's own start day must still book its
                ' start day once inside the loop.
                If .Is日割タイプ AndAlso i終了日 < fc.d日付関係.日付D_Int(.サービス開始_日時) Then is日割開始日未計上 = True
                For i日 = i開始日 To i終了日
                    is公費対象 = New Boolean() {False, False, False}
                    ' Eligibility is judged per day, with the date built from the start's year and
                    ' month, so every walked day is taken to fall in the start month.
                    c請求_公費情報.Get公費対象判定リスト(i公費リスト, Left(.サービス種類, 2), DateSerial(Year(iサービス開始日), Month(iサービス開始日), i日), is公費対象)
                    i回数 = iAdd回数
                    i実回数 = iAdd回数
                    If i送迎加算区分 <> FCLib.en.送迎加算_タイプ.なし Then
                        ' 送迎 counts only on the start day for 迎え or 往復 and on the end day for 送り
                        ' or 往復. For example, 往復 from day 3 to day 5 books days 3 and 5 and zero
                        ' on day 4.
                        If Not (((i送迎加算区分 = FCLib.en.送迎加算_タイプ.迎え OrElse i送迎加算区分 = FCLib.en.送迎加算_タイプ.往復) AndAlso i日 = fc.d日付関係.日付D_Int(iサービス開始日)) OrElse ((i送迎加算区分 = FCLib.en.送迎加算_タイプ.送り OrElse i送迎加算区分 = FCLib.en.送迎加算_タイプ.往復) AndAlso i日 = fc.d日付関係.日付D_Int(iサービス終了日))) Then
                            i回数 = 0
                            i実回数 = 0
                        End If
                    End If
                    ' Caps by the monthly allowance: iAdd回数 2 with 1 left books 1 in row 0, while
                    ' row 8 keeps the actual 2.
                    If Not mAdo.isNullInt(i残り最大_回数) Then i回数 = Math.Min(i回数, i残り最大_回数)
                    ' With no allowance left, the actual count is still recorded for the report
                    ' and the walk stops.
                    If i回数 = 0 AndAlso i送迎加算区分 = FCLib.en.送迎加算_タイプ.なし Then
                        .日付リスト.サービス日(8, i日) += i実回数
                        Exit For
                    End If
                    ' 日割 rows set a day to 1 instead of adding to it, so overlapping schedules do
                    ' not double the count; only row 8 accumulates.
                    If .Is日割タイプ Then
                        If fc.d日付関係.日付D_Int(.サービス開始_日時) <= i日 And i日 <= fc.d日付関係.日付D_Int(.サービス終了_日時) Then
                            .日付リスト.サービス日(0, i日) = 1
                            .日付リスト.サービス日(8, i日) += 1
                        ElseIf is日割開始日未計上 Then
                            is日割開始日未計上 = False
                            .日付リスト.サービス日(0, fc.d日付関係.日付D_Int(.サービス開始_日時)) = 1
                            .日付リスト.サービス日(8, fc.d日付関係.日付D_Int(.サービス開始_日時)) += 1
                        End If
                    Else
                        .日付リスト.サービス日(0, i日) += i回数
                        .日付リスト.サービス日(8, i日) += i実回数
                    End If
                    ' Maps the three eligibility flags to grid rows 1–7. When no program applies,
                    ' no row other than 0 and 8 is touched.
                    If is公費対象(0) And Not is公費対象(1) And Not is公費対象(2) Then
                        .日付リスト.サービス日(1, i日) += i回数
                    ElseIf is公費対象(0) And is公費対象(1) And Not is公費対象(2) Then
                        .日付リスト.サービス日(4, i日) += i回数
                    ElseIf is公費対象(0) And Not is公費対象(1) And is公費対象(2) Then
                        .日付リスト.サービス日(5, i日) += i回数
                    ElseIf is公費対象(0) And is公費対象(1) And is公費対象(2) Then
                        .日付リスト.サービス日(7, i日) += i回数
                    ElseIf Not is公費対象(0) And is公費対象(1) And Not is公費対象(2) Then
                        .日付リスト.サービス日(2, i日) += i回数
                    ElseIf Not is公費対象(0) And is公費対象(1) And is公費対象(2) Then
                        .日付リスト.サービス日(6, i日) += i回数
                    ElseIf Not is公費対象(0) And Not is公費対象(1) And is公費対象(2) Then
                        .日付リスト.サービス日(3, i日) += i回数
                    End If
                    ' One unit of allowance is used up per walked day, not per occurrence.
                    If Not mAdo.isNullInt(i残り最大_回数) AndAlso i残り最大_回数 > 0 Then i残り最大_回数 -= 1
                    ' The walk continues only for 送迎, period, 小規模多機能 period or 日割 rows; a plain
                    ' visit books its start day only.
                    If Not (i送迎加算区分 <> FCLib.en.送迎加算_タイプ.なし OrElse .Is期間あり_スケジュール OrElse .Is小規模多機能_期間あり_スケジュール OrElse .Is日割タイプ) Then
                        Exit For
                    End If
                Next
            End If
            ' With no monthly limit in force, monthly-rule rows may always set their count.
            If mAdo.isNullInt(i残り最大_回数) Then Is月n回限定_回数セット可 = True
            calc明細行_回数およびサービス単位数金額まで(i明細行, i公費リスト, Is月n回限定_回数セット可)
        End With
    End Sub

    ''' <summary>
    ''' Merges another grid into the row: 日割 rows copy only positive cells, other rows add cell by
    ''' cell. Totals are then recomputed with the monthly-count flag off.
    ''' </summary>
    Public Shared Sub Add日付リスト(ByRef i明細行 As c請求_基本, ByRef i日付リスト As c請求_日付, ByVal i残り最大_回数 As Integer, ByRef i公費リスト As List(Of c請求_公費情報))
        Dim i行, i列 As Integer
        With i明細行
            For i行 = 0 To 8
                For i列 = 1 To 31
                    If .Is日割タイプ Then
                        If i日付リスト.サービス日(i行, i列) > 0 Then .日付リスト.サービス日(i行, i列) = i日付リスト.サービス日(i行, i列)
                    Else
                        .日付リスト.サービス日(i行, i列) += i日付リスト.サービス日(i行, i列)
                    End If
                Next
            Next
            calc明細行_回数およびサービス単位数金額まで(i明細行, i公費リスト, False)
        End With
    End Sub

    ''' <summary>
    ''' Derives a detail row's totals from its grid: discounted units, each grid row's month total
    ''' in column 0, the per-slot counts and the per-slot units. Slot 8 gets a count but never
    ''' units.
    ''' </summary>
    Private Shared Sub calc明細行_回数およびサービス単位数金額まで(ByRef i明細行 As c請求_基本, ByVal i公費リスト As List(Of c請求_公費情報), Optional ByVal Is月n回限定_回数セット可 As Boolean = False)
        Dim i行, i列 As Integer
        Dim d開始日, d終了日 As DateTime
        Dim hokengai As cデータ_登録_保険外サービス
        Dim i単位 As Integer
        With i明細行
            ' The discount rounds half up: 333 units at 5% give Fix(0.5 + 333 × 95 / 100) =
            ' Fix(316.85) = 316.
            If .事業所_割引率 = 0 Then
                .割引後単位数 = .サービス単位数
            Else
                .割引後単位数 = CInt(Fix(0.5 + .サービス単位数 * (100 - .事業所_割引率) / 100))
            End If
            For i行 = 0 To 8
                ' For 日割 rows the overall count is the stored day count, not the grid sum.
                If .Is日割タイプ And i行 = 0 Then
                    .日付リスト.サービス日(i行, 0) = .日割_日数
                Else
                    .日付リスト.サービス日(i行, 0) = 0
                    For i列 = 1 To 31
                        .日付リスト.サービス日(i行, 0) += .日付リスト.サービス日(i行, i列)
                    Next
                End If
                ' 日割 public-expense slots count the eligible days inside the 日割 range, capped by
                ' the overall count.
                If .Is日割タイプ AndAlso i行 <> 0 AndAlso i行 <> 8 Then
                    d開始日 = DateSerial(Year(.サービス開始_日時), Month(.サービス開始_日時), .日割_サービス開始日付)
                    d終了日 = DateSerial(Year(.サービス開始_日時), Month(.サービス開始_日時), .日割_サービス終了日付)
                    .公費含む回数(i行) = Math.Min(.公費含む回数(0), c請求_公費情報.Get日割用_公費対象日数(i公費リスト, d開始日, d終了日, i行))
                Else
                    .公費含む回数(i行) = .日付リスト.サービス日(i行, 0)
                    If .Is保険外サービス AndAlso Not .Is保険外_一回単位_スケジュール Then
                        i単位 = 0
                        hokengai = mCashManager.Get保険外サービス情報(.保険外コード)
                        .公費含む回数(i行) = .日付リスト.サービス日(i行, 0) * i単位
                    End If
                End If
                If .公費含む回数(i行) > 0 AndAlso i行 <> 8 Then
                    ' 福祉用具 is priced once per month: slot 0 gets the discounted units, and a slot
                    ' that covers only part of the count gets a per-count share, rounded half up,
                    ' times its count. For example, 1000 units over 30 counts with a slot count of
                    ' 10 give Fix(0.5 + 33.33) × 10 = 330.
                    If .Is福祉用具 Then
                        If i行 = 0 Then
                            .公費含むサービス単位数_金額(0) = .割引後単位数
                        Else
                            If .公費含む回数(i行) <> .公費含む回数(0) Then
                                .公費含むサービス単位数_金額(i行) = CInt(Fix(0.5 + .割引後単位数 / .公費含む回数(0))) * .公費含む回数(i行)
                            Else
                                .公費含むサービス単位数_金額(i行) = .割引後単位数
                            End If
                        End If
                    ' 日割 rows are priced only when the caller allows setting the count; otherwise
                    ' that slot's count and units are cleared.
                    ElseIf .Is日割タイプ Then
                        If Is月n回限定_回数セット可 Then
                            .公費含むサービス単位数_金額(i行) = .割引後単位数 * .公費含む回数(i行)
                        Else
                            .公費含む回数(i行) = 0
                            .公費含むサービス単位数_金額(i行) = 0
                        End If
                    ' 月1回限度 and 一月につき rows count as 1 however many days were booked, again only
                    ' when setting the count is allowed.
                    ElseIf .算定単位 = en.スケジュール_算定単位.月1回限度 OrElse .算定単位 = en.スケジュール_算定単位.一月につき Then
                        If Is月n回限定_回数セット可 Then
                            .公費含む回数(i行) = 1
                            .公費含むサービス単位数_金額(i行) = .割引後単位数
                        Else
                            .公費含む回数(i行) = 0
                            .公費含むサービス単位数_金額(i行) = 0
                        End If
                    Else
                        .公費含むサービス単位数_金額(i行) = .割引後単位数 * .公費含む回数(i行)
                    End If
                End If
            Next
            ' Resets to 0 when there is no discount, so only discounted rows carry a non-zero
            ' 割引後単位数 afterwards.
            If .事業所_割引率 = 0 Then .割引後単位数 = 0
        End With
    End Sub

    ''' <summary>
    ''' Works out how many more occurrences of this line's service the month allows by scanning the
    ''' existing detail rows. Per-occurrence rules return Integer.MinValue, which callers test
    ''' through mAdo.isNullInt rather than use as a count. oIs最終割当て行 tells the caller whether this
    ''' line may set a monthly count.
    ''' </summary>
    Private Shared Sub calc残り最大_回数(ByRef iデータ As c請求_基本, ByRef i提供票リスト As List(Of c請求_基本), ByRef o残り最大回数 As Integer, ByRef oIs最終割当て行 As Boolean)
        o残り最大回数 = 0
        oIs最終割当て行 = False
        Dim i累計回数, i限度回数 As Integer
        Dim is一致 As Boolean
        Dim teikyo As c請求_基本
        If iデータ Is Nothing Then Exit Sub
        ' 福祉用具 with both dates set: the allowance is the row's own actual count.
        If iデータ.Is福祉用具 Then
            If Not mAdo.isNullDate(iデータ.サービス開始_日時) AndAlso Not mAdo.isNullDate(iデータ.サービス終了_日時) Then o残り最大回数 = iデータ.公費含む回数(8)
        Else
            If iデータ.算定単位 = en.スケジュール_算定単位.一回または一日につき Then
                o残り最大回数 = Integer.MinValue
            Else
                o残り最大回数 = Integer.MinValue
                i限度回数 = 0
                Select Case iデータ.算定単位
                    Case en.スケジュール_算定単位.一回または一日につき
                    Case en.スケジュール_算定単位.一月につき
                        i限度回数 = 1
                    Case Else
                        ' Any other rule uses its numeric enum value as the monthly limit.
                        i限度回数 = CInt(iデータ.算定単位)
                End Select
                i累計回数 = 0
                For Each teikyo In i提供票リスト
                    is一致 = False
                    If iデータ.サービス種類 = teikyo.サービス種類 Then
                        ' Rows match on type and code; the office must also match only when the
                        ' provision row is 福祉用具.
                        If Not teikyo.Is福祉用具 OrElse iデータ.FK_事業所 = teikyo.FK_事業所 Then
                            If iデータ.サービスコード = teikyo.サービスコード Then
                                is一致 = True
                            End If
                        End If
                    End If
                    If is一致 Then
                        ' A 日割 row with different times but the same day range gets no allowance,
                        ' so a second identical 日割 line adds nothing.
                        If iデータ.Is日割タイプ Then
                            If fc.d日付関係.時間HM(iデータ.サービス開始_日時, False) <> fc.d日付関係.時間HM(teikyo.サービス開始_日時, False) OrElse fc.d日付関係.時間HM(iデータ.サービス終了_日時, False) <> fc.d日付関係.時間HM(teikyo.サービス終了_日時, False) Then
                                If iデータ.日割_サービス開始日付 = teikyo.日割_サービス開始日付 AndAlso iデータ.日割_サービス終了日付 = teikyo.日割_サービス終了日付 Then
                                    o残り最大回数 = 0
                                    Exit Sub
                                End If
                            End If
                        Else
                            ' Running sum of matching rows' counts. For example, with a limit of 2
                            ' and two rows holding 1 each, the allowance reaches 0 at the second
                            ' row, and the line is final only if that row equals its own detail
                            ' row.
                            i累計回数 += teikyo.公費含む回数(0)
                            o残り最大回数 = Math.Max(0, i限度回数 - i累計回数)
                            If 0 = o残り最大回数 Then
                                If iデータ.Equals_提供票(teikyo) Then oIs最終割当て行 = True
                                Exit Sub
                            End If
                        End If
                    End If
                Next
                ' The scan ended without exhausting the limit, so this line is the final
                ' allocation, and an allowance that is still unset becomes the full limit.
                oIs最終割当て行 = True
                If mAdo.isNullInt(o残り最大回数) Then o残り最大回数 = i限度回数
            End If
        End If
    End Sub

    ''' <summary>
    ''' Decides whether a schedule line belongs on an existing detail row. The types must match as
    ''' integers; option rows compare their own code but their parent's dates. Office numbers and
    ''' codes must match, times of day must match except where ignored, and 日割 start days must match
    ''' unless this row is a 特地加算 row.
    ''' </summary>
    Public Overridable Function Equals_提供票(ByRef iTargetInstance As c請求_基本) As Boolean
        If fc.ToInt(サービス種類, False) <> fc.ToInt(iTargetInstance.サービス種類, False) Then
            Return False
        Else
            Dim myCode As String
            Dim myData As c請求_基本 = Me
            myCode = myData.サービスコード
            If myData.Isオプション行 Then myData = 親データ
            Dim targetCode As String
            Dim targetData As c請求_基本 = iTargetInstance
            targetCode = targetData.サービスコード
            If targetData.Isオプション行 Then targetData = targetData.親データ
            Dim is期間スケジュール As Boolean
            Dim s自終了 As String
            Dim i自日割開始日 As Integer
            Dim s自開始, s相手終了 As String
            Dim i相手日割開始日 As Integer
            Dim s相手開始 As String
            With myData
                s自開始 = fc.d日付関係.西暦YMDHMS(.サービス開始_日時)
                s相手開始 = fc.d日付関係.西暦YMDHMS(targetData.サービス開始_日時)
                s自終了 = fc.d日付関係.西暦YMDHMS(.サービス終了_日時)
                s相手終了 = fc.d日付関係.西暦YMDHMS(targetData.サービス終了_日時)
                is期間スケジュール = False
                If 11 = fc.ToInt(.サービス種類, False) Then
                    ' Type 11: 通院乗降 lines merge only with each other, and for them the end time is
                    ' ignored.
                    If .Is通院乗降 <> targetData.Is通院乗降 Then Return False
                    If .Is通院乗降 Then s相手終了 = s自終了
                Else
                    ' 福祉用具 lines never merge, so each gets its own detail row.
                    If .Is福祉用具 Then Return False
                    ' Period lines merge whatever their dates, as long as their 30日超 flags agree.
                    If .Is期間あり_スケジュール Then
                        If .Is30日超スケジュール <> targetData.Is30日超スケジュール Then Return False
                        is期間スケジュール = True
                    End If
                End If
                If is期間スケジュール Then
                    s相手開始 = s自開始
                    s相手終了 = s自終了
                Else
                    ' Drops the date part up to the first space, so visits at the same times on
                    ' different days, such as 09:00–10:00 on day 3 and on day 10, share one row.
                    s自開始 = Mid(s自開始, InStr(s自開始, " ") + 1)
                    s自終了 = Mid(s自終了, InStr(s自終了, " ") + 1)
                    s相手開始 = Mid(s相手開始, InStr(s相手開始, " ") + 1)
                    s相手終了 = Mid(s相手終了, InStr(s相手終了, " ") + 1)
                End If
                i自日割開始日 = 0
                i相手日割開始日 = 0
                If Not Is特地加算行 AndAlso .Is日割タイプ Then i自日割開始日 = .日割_サービス開始日付
                If Not Is特地加算行 AndAlso targetData.Is日割タイプ Then i相手日割開始日 = targetData.日割_サービス開始日付
                If .事業所番号 = targetData.事業所番号 AndAlso myCode = targetCode AndAlso s自開始 = s相手開始 AndAlso s自終了 = s相手終了 AndAlso i自日割開始日 = i相手日割開始日 Then
                    Return True
                Else
                    Return False
                End If
            End With
        End If
    End Function

    ''' <summary>
    ''' Builds the provision table from schedule lines. It sorts them in place, folds each into a
    ''' matching or new detail row through Add明細行_日付リスト with its monthly allowance, and then does
    ''' the same for each option row, placing it below its parent ordered by code. Rows whose actual
    ''' count stays 0 are removed at the end.
    ''' </summary>
    Public Shared Sub Make提供票(ByVal ソート順 As en.ソート_請求_基本, ByRef iスケジュールリスト As List(Of c請求_基本), ByRef o提供票リスト As List(Of c請求_基本), ByRef i公費リスト As List(Of c請求_公費情報))
        If ソート順 = en.ソート_請求_基本.画面表示用_時間順_短期系_用具_特地加算 Then
            iスケジュールリスト.Sort(New cソート_画面表示用時間別_提供票_値比較())
        Else
            iスケジュールリスト.Sort(New cソート_印刷用事業所別_提供票_値比較())
        End If
        Dim is一致 As Boolean
        Dim syurui As Integer = 0
        is一致 = False
        Dim kouhiList As List(Of c請求_公費情報)
        Dim i明細行位置 As Integer
        Dim schedule, meisai As c請求_基本
        Dim is最終割当て行 As Boolean = False
        Dim i残り最大回数 As Integer = 0
        Dim isオプション行あり As Boolean
        Dim iオプション回数, iオプション番号 As Integer
        Dim opt As c請求_基本
        Dim i挿入位置, i検索位置, iオプション位置, i位置, i行 As Integer
        Dim row As c請求_基本
        For Each schedule In iスケジュールリスト
            If schedule IsNot Nothing Then
                is一致 = False
                meisai = Nothing
                ' When nothing matches, the loop leaves i明細行位置 equal to the old Count, which is
                ' the index of the row appended just below.
                For i明細行位置 = 0 To o提供票リスト.Count - 1
                    meisai = o提供票リスト(i明細行位置)
                    syurui = fc.ToInt(meisai.サービス種類, False)
                    is一致 = schedule.Equals_提供票(meisai)
                    If is一致 Then Exit For
                Next
                syurui = fc.ToInt(schedule.サービス種類, False)
                If Not is一致 Then
                    ' The schedule itself is flagged as a detail row, and the clone is given the
                    ' schedule's update key.
                    schedule.Is明細行 = True
                    meisai = Clone日付リスト_回数_単位数以外(schedule)
                    meisai.更新キー = schedule.更新キー
                    o提供票リスト.Add(meisai)
                End If
                kouhiList = Adj公費リスト(syurui, i公費リスト)
                ' The allowance is computed before booking, from the rows as they stand.
                calc残り最大_回数(schedule, o提供票リスト, i残り最大回数, is最終割当て行)
                Add明細行_日付リスト(meisai, schedule.サービス開始_日時, schedule.サービス終了_日時, i残り最大回数, kouhiList, True, 1, is最終割当て行, schedule.送迎加算区分)
                kouhiList = Adj公費リスト(syurui, i公費リスト)
                iオプション番号 = 0
                Do
                    opt = schedule.Getオプション行リスト(iオプション番号)
                    If opt Is Nothing Then Exit Do
                    ' The option count is the option's own grid value on its start day, or on its
                    ' end day for 送り.
                    iオプション回数 = opt.日付リスト.サービス日(0, fc.d日付関係.日付D_Int(opt.サービス開始_日時))
                    If opt.送迎加算区分 = FCLib.en.送迎加算_タイプ.送り Then iオプション回数 = opt.日付リスト.サービス日(0, fc.d日付関係.日付D_Int(opt.サービス終了_日時))
                    i挿入位置 = -1
                    isオプション行あり = False
                    ' Finds the parent detail row by code, type and office, then scans only the
                    ' option rows directly below it, stopping at the first non-option row.
                    For i検索位置 = i明細行位置 To o提供票リスト.Count - 1
                        If schedule.サービスコード = o提供票リスト(i検索位置).サービスコード AndAlso fc.ToInt(opt.サービス種類, False) = fc.ToInt(o提供票リスト(i検索位置).サービス種類, False) AndAlso opt.FK_事業所 = o提供票リスト(i検索位置).FK_事業所 Then
                            For iオプション位置 = i検索位置 + 1 To o提供票リスト.Count - 1
                                If Not o提供票リスト(iオプション位置).Isオプション行 Then Exit For
                                ' The insert position ends up at the latest scanned option row
                                ' whose code sorts after this option's code.
                                If opt.サービスコード < o提供票リスト(iオプション位置).サービスコード Then i挿入位置 = iオプション位置
                                If fc.ToInt(opt.サービス種類, False) = fc.ToInt(o提供票リスト(iオプション位置).サービス種類, False) AndAlso opt.FK_事業所 = o提供票リスト(iオプション位置).FK_事業所 Then
                                    If opt.サービスコード = o提供票リスト(iオプション位置).サービスコード Then
                                        isオプション行あり = True
                                        Exit For
                                    End If
                                End If
                            Next
                            Exit For
                        End If
                    Next
                    If Not isオプション行あり Then
                        meisai = Clone日付リスト_回数_単位数以外(opt)
                        calc残り最大_回数(meisai, o提供票リスト, i残り最大回数, is最終割当て行)
                        ' An 一月につき option row that is not the final allocation is not added to the
                        ' table.
                        If Not (meisai.算定単位 = en.スケジュール_算定単位.一月につき AndAlso Not is最終割当て行) Then
                            If -1 = i挿入位置 Then
                                o提供票リスト.Add(meisai)
                            Else
                                o提供票リスト.Insert(i挿入位置, meisai)
                            End If
                        End If
                    Else
                        meisai = Nothing
                        ' Looks for the existing option row below the parent; the first non-option
                        ' row ends the search, except at the starting index itself.
                        For i位置 = i明細行位置 + iオプション番号 + 0 To o提供票リスト.Count - 1
                            row = o提供票リスト(i位置)
                            If Not row.Isオプション行 Then
                                If i位置 = i明細行位置 + iオプション番号 + 0 Then Continue For
                                Exit For
                            End If
                            If row.サービス種類 = opt.サービス種類 AndAlso row.サービスコード = opt.サービスコード AndAlso row.FK_事業所 = opt.FK_事業所 Then
                                meisai = o提供票リスト(i位置)
                                calc残り最大_回数(meisai, o提供票リスト, i残り最大回数, is最終割当て行)
                                Exit For
                            End If
                        Next
                        ' No existing row found means nothing is booked.
                        If meisai Is Nothing Then iオプション回数 = 0
                    End If
                    If iオプション回数 > 0 Then
                        fc._Assert(Not (Not meisai.Isオプション行 Or Not (opt.サービスコード = meisai.サービスコード) Or Not (opt.サービス種類 = meisai.サービス種類)), "オプション行でない？！")
                        fc._Assert(Not (mAdo.isNullDate(meisai.サービス開始_日時) AndAlso meisai.公費含む回数(0) <> 0), "オプション<" & meisai.サービス名称 & ">行の開始日時が未設定?")
                        Add明細行_日付リスト(meisai, opt.サービス開始_日時, opt.サービス終了_日時, i残り最大回数, kouhiList, True, iオプション回数, is最終割当て行, opt.送迎加算区分)
                    End If
                    iオプション番号 += 1
                Loop While iオプション番号 <= 99
            End If
        Next
        ' Runs backwards so that RemoveAt does not shift rows that have not been checked yet.
        For i行 = o提供票リスト.Count - 1 To 0 Step -1
            row = o提供票リスト(i行)
            If row.公費含む回数(8) = 0 Then o提供票リスト.RemoveAt(i行)
        Next
    End Sub

    ''' <summary>
    ''' Grouping test for Make別表. Detail grouping needs the same office number, type and code, plus
    ''' the same serial, price and product code for 福祉用具. Total grouping needs office number and
    ''' type: the screen total joins all such rows, while the print total keeps 特地加算 rows apart when
    ''' the flag asks. In every case the 30日超 flags must agree.
    ''' </summary>
    Public Overridable Function Equals_別表(ByVal i別表_集計タイプ As en.別表_集計タイプ, ByRef iTargetInstance As c請求_基本, Optional ByVal is提供票作成時に特地加算行を分離する As Boolean = True) As Boolean
        Dim isEqual As Boolean = False
        If i別表_集計タイプ = en.別表_集計タイプ.明細行_事業所サービスコード別 Then
            If 事業所番号 = iTargetInstance.事業所番号 AndAlso サービス種類 = iTargetInstance.サービス種類 AndAlso サービスコード = iTargetInstance.サービスコード Then
                If Is福祉用具 Then
                    If 福祉用具用_連番 = iTargetInstance.福祉用具用_連番 AndAlso 福祉用具用_単価 = iTargetInstance.福祉用具用_単価 AndAlso 福祉用具用_商品コード = iTargetInstance.福祉用具用_商品コード Then isEqual = True
                ElseIf Is保険外サービス Then
                    isEqual = True
                Else
                    isEqual = True
                End If
            End If
            If Is30日超スケジュール <> iTargetInstance.Is30日超スケジュール Then isEqual = False
        ElseIf i別表_集計タイプ = en.別表_集計タイプ.合計行_事業所サービス種類別 Or i別表_集計タイプ = en.別表_集計タイプ.合計行_画面表示用_事業所サービス種類別 Then
            If 事業所番号 = iTargetInstance.事業所番号 AndAlso サービス種類 = iTargetInstance.サービス種類 Then
                If i別表_集計タイプ = en.別表_集計タイプ.合計行_画面表示用_事業所サービス種類別 Then
                    isEqual = True
                Else
                    If Not (is提供票作成時に特地加算行を分離する AndAlso (Is特地加算行 OrElse iTargetInstance.Is特地加算行)) Then
                        isEqual = True
                    End If
                End If
                If Is30日超スケジュール <> iTargetInstance.Is30日超スケジュール Then isEqual = False
            End If
        End If
        Return isEqual
    End Function

    ''' <summary>
    ''' Builds the attached table from provision rows. Rows are grouped with Equals_別表: the first of
    ''' each group becomes a full clone and later ones add their units to it. Type limits, 30日超 and
    ''' excluded services are applied per group. Totals then get unit-management figures, category
    ''' limits, 特地加算 rows at 15% of their base and money amounts; detail grouping returns its groups
    ''' unpriced. 特地加算 rows are output after all the others.
    ''' </summary>
    Public Shared Sub Make別表(ByVal i別表_集計タイプ As en.別表_集計タイプ, ByRef i提供票リスト As List(Of c請求_基本), ByRef o別表リスト As List(Of c請求_基本), ByVal is自社利用者による制限給付値自動計算あり As Boolean, ByVal i保険給付率 As Double, ByVal i月内_最高区分支給限度額 As Integer, ByRef i公費リスト As List(Of c請求_公費情報), ByRef i種類別制限給付リスト As Dictionary(Of String, Integer), ByRef i単位数管理DB_リスト As List(Of c単位数管理DB_データ), ByVal is被保険者番号_H As Boolean, Optional ByVal is特地加算計算なし As Boolean = False)
        Dim is訪問看護7000あり As Boolean
        Dim syurui As String = ""
        Dim kouhiList As New List(Of c請求_公費情報)
        Dim workList As New List(Of c請求_基本)
        Dim i作業行 As Integer
        Dim is一致 As Boolean
        Dim teikyo, betsu As c請求_基本
        Dim i, j, k, l, m As Integer
        Dim work As c請求_基本
        Dim tanniKanri As c単位数管理DB_データ
        Dim i特地超過単位数 As Integer
        Dim tokuchi As c請求_基本
        Dim i除外単位数, v, i制限給付値, i区分対象単位数, y As Integer
        Dim houmon As c請求_基本
        Dim sanshoList As List(Of c請求_基本)
        Dim sansho As c請求_基本
        Dim i特地対象単位数, cd, i特地単位数 As Integer
        Dim row As c請求_基本

        For Each teikyo In i提供票リスト
            is一致 = False
            betsu = Nothing
            For i作業行 = 0 To workList.Count - 1
                betsu = workList(i作業行)
                syurui = Left(betsu.サービス種類, 2)
                ' 特地加算 rows are kept apart only outside the 請求 tab, because the flag passed in is
                ' the negation of that tab test.
                is一致 = teikyo.Equals_別表(i別表_集計タイプ, betsu, Not (Run.MajorNo = en.タブボタン_番号.請求))
                If is一致 Then Exit For
            Next
            If Not is一致 Then
                syurui = Left(teikyo.サービス種類, 2)
                betsu = Clone完全(teikyo)
                If i別表_集計タイプ <> en.別表_集計タイプ.明細行_事業所サービスコード別 Then betsu.Is合計行 = True
                workList.Add(betsu)
            Else
                ' In detail grouping, once the group's first row has a count of 0, later rows are
                ' not added to it.
                If i別表_集計タイプ = en.別表_集計タイプ.明細行_事業所サービスコード別 AndAlso betsu.公費含む回数(0) = 0 Then
                    Continue For
                End If
                With betsu
                    kouhiList = Adj公費リスト(syurui, i公費リスト)
                    If i別表_集計タイプ = en.別表_集計タイプ.明細行_事業所サービスコード別 Then
                        For i = 0 To .公費含む回数.Length - 1
                            .公費含む回数(i) += teikyo.公費含む回数(i)
                        Next
                    Else
                        ' Turns the group into a total line: the name comes from the total-name
                        ' table, and the code, units, discount and per-slot counts are cleared.
                        .Is明細行 = False
                        .サービス名称 = .Convertサービス名称(Get合計サービス種類名称(syurui, .種類23or26_施設区分))
                        .サービスコード = ""
                        .サービス単位数 = 0
                        .割引後単位数 = 0
                        .事業所_割引率 = 0
                        .利用提供票用集計キー = ""
                        If i別表_集計タイプ = en.別表_集計タイプ.合計行_事業所サービス種類別 Then .利用提供票用集計キー = .事業所番号 & "." & .サービス種類
                        For j = 0 To .公費含む回数.Length - 1
                            .公費含む回数(j) = 0
                        Next
                    End If
                    For k = 0 To .公費含むサービス単位数_金額.Length - 1
                        .公費含むサービス単位数_金額(k) += teikyo.公費含むサービス単位数_金額(k)
                        .公費含む種類支給限度基準内単位数(k) = .公費含むサービス単位数_金額(k)
                    Next
                    For l = 0 To .公費含む区分支給限度対象外_単位数.Length - 1
                        .公費含む区分支給限度対象外_単位数(l) += teikyo.公費含む区分支給限度対象外_単位数(l)
                    Next
                    .利用者全額負担分単位数 += teikyo.利用者全額負担分単位数
                End With
            End If
            With betsu
                For m = 0 To .公費含むサービス単位数_金額.Length - 1
                    ' The dictionary needs an entry for every two-character type, since its
                    ' indexer throws on a missing key. Units above the limit are recorded from
                    ' slot 0 and each slot is capped; for example, a limit of 5000 with 5600 units
                    ' gives 600 over and 5000 within.
                    If Not mAdo.isNullInt(i種類別制限給付リスト(syurui)) AndAlso .公費含むサービス単位数_金額(m) > i種類別制限給付リスト(syurui) Then
                        If m = 0 Then .種類支給限度基準を超える単位数 = .公費含むサービス単位数_金額(0) - i種類別制限給付リスト(syurui)
                        .公費含む種類支給限度基準内単位数(m) = i種類別制限給付リスト(syurui)
                    Else
                        .公費含む種類支給限度基準内単位数(m) = .公費含むサービス単位数_金額(m)
                    End If
                    ' 30日超 rows move their within-limit slot-0 units to full self-pay and clear
                    ' every slot.
                    If .Is30日超スケジュール Then
                        If m = 0 Then
                            .利用者全額負担分単位数 += .公費含む種類支給限度基準内単位数(m)
                        End If
                        .公費含むサービス単位数_金額(m) = 0
                        .公費含む種類支給限度基準内単位数(m) = 0
                    ElseIf .Is保険外サービス Then
                        If m = 0 Then
                            If i別表_集計タイプ = en.別表_集計タイプ.明細行_事業所サービスコード別 Then .利用者全額負担分単位数 = .保険外_単価 * .公費含む回数(m)
                        End If
                    End If
                    ' 特地加算 rows, types 31 and 34, and type 13 with code 7000 sit outside the
                    ' category limit: their within-limit units move to the outside bucket.
                    If .Is特地加算行 OrElse 31 = fc.ToInt(.サービス種類, False) OrElse 34 = fc.ToInt(.サービス種類, False) OrElse (13 = fc.ToInt(.サービス種類, False) AndAlso "7000" = .サービスコード) Then
                        .公費含む区分支給限度対象外_単位数(m) = .公費含む種類支給限度基準内単位数(m)
                        .公費含む種類支給限度基準内単位数(m) = 0
                    End If
                Next
            End With
        Next

        If i別表_集計タイプ = en.別表_集計タイプ.明細行_事業所サービスコード別 Then
            For Each row In workList
                o別表リスト.Add(row)
            Next
        Else
            ' Totals only: unit-management data is refreshed, and per-type limit values are
            ' optionally computed, before the category limits are applied.
            c単位数管理DB_データ.Calc当月単位数(workList, i単位数管理DB_リスト)
            If is自社利用者による制限給付値自動計算あり Then
                c単位数管理DB_データ.Calcサービス種類別_制限給付値(workList, i月内_最高区分支給限度額, i単位数管理DB_リスト)
            End If
            For Each work In workList
                With work
                    syurui = Left(.サービス種類, 2)
                    i特地超過単位数 = 0
                    ' On the 請求 tab, takes the over-limit units already on this office's 特地加算
                    ' provision row of the same type.
                    If Run.MajorNo = en.タブボタン_番号.請求 Then
                        For Each tokuchi In i提供票リスト
                            If syurui = Left(tokuchi.サービス種類, 2) AndAlso .FK_事業所 = tokuchi.FK_事業所 AndAlso tokuchi.Is特地加算行 Then
                                i特地超過単位数 = tokuchi.区分支給限度基準を超える単位数
                                Exit For
                            End If
                        Next
                    End If
                    kouhiList = Adj公費リスト(syurui, i公費リスト)
                    tanniKanri = c単位数管理DB_データ.Find(i単位数管理DB_リスト, .FK_事業所, syurui)
                    If tanniKanri IsNot Nothing Then
                        ' With a limit value: units subject to the category limit (zero for 特地加算
                        ' rows and types 31 and 34) are capped, and slot 0's excess plus the 特地加算
                        ' excess goes to 区分支給限度基準を超える単位数.
                        If Not mAdo.isNullInt(tanniKanri.制限給付値) Then
                            For v = 0 To .公費含む区分支給限度基準内単位数.Length - 1
                                i制限給付値 = tanniKanri.制限給付値
                                i区分対象単位数 = 0
                                If Not .Is特地加算行 AndAlso 31 <> fc.ToInt(.サービス種類, False) AndAlso 34 <> fc.ToInt(.サービス種類, False) Then i区分対象単位数 = .公費含む種類支給限度基準内単位数(v) - .公費含む区分支給限度対象外_単位数(v)
                                If i制限給付値 < i区分対象単位数 Then
                                    If v = 0 Then .区分支給限度基準を超える単位数 = i区分対象単位数 - i制限給付値 + i特地超過単位数
                                    .公費含む区分支給限度基準内単位数(v) = i制限給付値
                                ElseIf i区分対象単位数 > 0 Then
                                    .公費含む区分支給限度基準内単位数(v) = i区分対象単位数
                                End If
                            Next
                        Else
                            ' Without a limit value the monthly maximum caps instead; for example,
                            ' 18000 units against 16692 leave 1308 over.
                            For y = 0 To .公費含む区分支給限度基準内単位数.Length - 1
                                If Not .Is特地加算行 AndAlso 31 <> fc.ToInt(.サービス種類, False) AndAlso 34 <> fc.ToInt(.サービス種類, False) Then .公費含む区分支給限度基準内単位数(y) = .公費含む種類支給限度基準内単位数(y) - .公費含む区分支給限度対象外_単位数(y)
                                ' The within-type slots are cleared unless the row exceeded its
                                ' type limit.
                                If .種類支給限度基準を超える単位数 = 0 Then .公費含む種類支給限度基準内単位数(y) = 0
                                If .公費含む区分支給限度基準内単位数(y) > i月内_最高区分支給限度額 Then
                                    If y = 0 Then .区分支給限度基準を超える単位数 = .公費含む区分支給限度基準内単位数(0) - i月内_最高区分支給限度額
                                    .公費含む区分支給限度基準内単位数(y) = i月内_最高区分支給限度額
                                End If
                            Next
                        End If
                        ' Units of type 13 or 63 with codes 7000, 3100, 3200 or 4000 from all
                        ' provision rows are excluded from the 特地加算 base; this sum is not filtered
                        ' by office.
                        i除外単位数 = 0
                        For Each houmon In i提供票リスト
                            With houmon
                                If 13 = fc.ToInt(.サービス種類, False) OrElse 63 = fc.ToInt(.サービス種類, False) Then
                                    If "7000" = .サービスコード OrElse "3100" = .サービスコード OrElse "3200" = .サービスコード OrElse "4000" = .サービスコード Then
                                        i除外単位数 += .サービス単位数
                                    End If
                                End If
                            End With
                        Next
                        If Not is特地加算計算なし AndAlso Not .Is特地加算行 Then
                            ' On the 請求 tab the 特地加算 rows updated are the provision rows;
                            ' elsewhere they are the grouped rows.
                            sanshoList = workList
                            If Run.MajorNo = en.タブボタン_番号.請求 Then sanshoList = i提供票リスト
                            For Each sansho In sanshoList
                                With sansho
                                    ' The matching 特地加算 row gets 15% of the smaller of the base
                                    ' and each slot's within-limit units, rounded half up. For
                                    ' example, a base of 2000 − 200 = 1800 with 1500 within the
                                    ' limit gives 225; if the work row exceeded its limit, the
                                    ' excess is Fix(1800 × 0.15 + 0.5) − 225 = 45.
                                    If .Is特地加算行 AndAlso Not .Is福祉用具 AndAlso fc.ToInt(.サービス種類, False) = fc.ToInt(work.サービス種類, False) AndAlso .FK_事業所 = work.FK_事業所 Then
                                        i特地対象単位数 = work.公費含むサービス単位数_金額(0) - i除外単位数
                                        For cd = 0 To 8
                                            .公費含む区分支給限度対象外_単位数(cd) = CInt(Fix(Math.Min(i特地対象単位数, work.公費含む区分支給限度基準内単位数(cd)) * 0.15 + 0.5))
                                            .公費含むサービス単位数_金額(cd) = .公費含む区分支給限度対象外_単位数(cd)
                                        Next
                                        If work.区分支給限度基準を超える単位数 > 0 Then .区分支給限度基準を超える単位数 = CInt(Fix(i特地対象単位数 * 0.15 + 0.5)) - .公費含む区分支給限度対象外_単位数(0)
                                        Exit For
                                    End If
                                End With
                            Next
                        End If
                        ' A 特地加算 row adds its units to the office's unit-management totals, and
                        ' its excess is also booked as self-pay units.
                        If .Is特地加算行 Then
                            i特地単位数 = .公費含むサービス単位数_金額(0) + .区分支給限度基準を超える単位数
                            tanniKanri.訪通_当月単位数 += i特地単位数
                            tanniKanri.訪通_保険対象_当月単位数 += Math.Max(0, i特地単位数 - .区分支給限度基準を超える単位数)
                            If .区分支給限度基準を超える単位数 > 0 Then
                                tanniKanri.自費分振分け単位数 += .区分支給限度基準を超える単位数
                            End If
                        End If
                    End If
                    ' Every grouped row is priced, including rows with no unit-management data.
                    .保険給付率 = i保険給付率
                    calc別表_金額計算(work, kouhiList, i公費リスト, is被保険者番号_H)
                End With
            Next
            ' Whether any type 13 row with code 7000 exists is passed on to the final burden
            ' calculation.
            is訪問看護7000あり = False
            For Each row In i提供票リスト
                With row
                    If 13 = fc.ToInt(.サービス種類, False) AndAlso "7000" = .サービスコード Then
                        is訪問看護7000あり = True
                        Exit For
                    End If
                End With
            Next
            c単位数管理DB_データ.Calc給付単位数や自費単位数や利用者負担額など(workList, i単位数管理DB_リスト, is訪問看護7000あり)
            ' Ordinary rows go out first, then 特地加算 rows.
            For Each row In workList
                If Not row.Is特地加算行 Then o別表リスト.Add(row)
            Next
            For Each row In workList
                If row.Is特地加算行 Then o別表リスト.Add(row)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds a 特地加算 row from a type total. 福祉用具 uses a tenth of the transport cost, rounded half
    ''' up and shared per count for partial slots. Other types apply the master's unit value as a
    ''' percentage to each slot's units, minus the excluded type 13/63 codes. The row is priced, and
    ''' added only when slot 0 is positive.
    ''' </summary>
    Private Shared Sub 使用不可_make特地加算行(ByRef iサービス種類合計行データ As c請求_基本, ByVal i保険給付率 As Double, ByRef o提供票リスト As List(Of c請求_基本), ByRef iサービス種類限定の公費リスト As List(Of c請求_公費情報), ByRef i全部の公費リスト As List(Of c請求_公費情報), ByRef i訪問看護の除外単位数用参考リスト As List(Of c請求_基本))
        Dim i除外単位数() As Integer = New Integer(-1) {}
        Dim sansho As c請求_基本
        Dim idx As Integer
        Dim s集計キー, sサービスコード As String
        Dim tokuchi As c請求_基本
        Dim meisyo As String
        Dim tanni, i特地加算率, j, k, l As Integer
        If 13 = fc.ToInt(iサービス種類合計行データ.サービス種類, False) Or 63 = fc.ToInt(iサービス種類合計行データ.サービス種類, False) Then
            ReDim i除外単位数(UBound(iサービス種類合計行データ.公費含む回数))
            For Each sansho In i訪問看護の除外単位数用参考リスト
                If fc.ToInt(iサービス種類合計行データ.サービス種類, False) = fc.ToInt(sansho.サービス種類, False) AndAlso iサービス種類合計行データ.FK_事業所 = sansho.FK_事業所 AndAlso ("3100" = sansho.サービスコード OrElse "3200" = sansho.サービスコード OrElse "4000" = sansho.サービスコード OrElse "7000" = sansho.サービスコード) Then
                    For idx = 0 To i除外単位数.Length - 1
                        i除外単位数(idx) += sansho.公費含むサービス単位数_金額(idx)
                    Next
                End If
            Next
        End If
        With iサービス種類合計行データ
            ' Code 8000, or for 福祉用具 the type's code with its first character replaced by 8.
            sサービスコード = "8000"
            If .Is福祉用具 Then sサービスコード = "8" & Mid(.サービスコード, 2)
            s集計キー = .事業所番号 & ".1.5." & .サービス種類 & "." & sサービスコード
            tokuchi = New c請求_基本(iサービス種類合計行データ, sサービスコード, s集計キー, en.スケジュール_算定単位.一月につき)
            With tokuchi
                .Is特地加算事業所 = iサービス種類合計行データ.Is特地加算事業所
                .Is合計行 = iサービス種類合計行データ.Is合計行
                i特地加算率 = 0
                meisyo = ""
                tanni = 0
                ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(fc.d日付関係.当日(False), .サービス種類 & .サービスコード, meisyo, tanni)
                .サービス名称 = meisyo
                i特地加算率 = .サービス単位数
                .サービス単位数 = 0
                .保険給付率 = i保険給付率
                .公費含む回数(0) = 1
                .公費含む回数(8) = .公費含む回数(0)
                For j = 0 To 7
                    If .Is福祉用具 Then
                        If iサービス種類合計行データ.公費含む回数(j) > 0 Then
                            ' For example, a transport cost of 1234 gives Fix(0.5 + 123.4) = 123
                            ' units.
                            k = CInt(Fix(0.5 + iサービス種類合計行データ.福祉用具用_特地加算のための運搬費 / 10))
                            If iサービス種類合計行データ.公費含む回数(j) <> iサービス種類合計行データ.公費含む回数(0) Then k = CInt(Fix(0.5 + k / iサービス種類合計行データ.公費含む回数(0))) * iサービス種類合計行データ.公費含む回数(j)
                            .公費含む区分支給限度対象外_単位数(j) = k
                            .公費含むサービス単位数_金額(j) = .公費含む区分支給限度対象外_単位数(j)
                        End If
                    Else
                        l = iサービス種類合計行データ.公費含むサービス単位数_金額(j)
                        If 13 = fc.ToInt(tokuchi.サービス種類, False) OrElse 63 = fc.ToInt(tokuchi.サービス種類, False) Then l -= i除外単位数(j)
                        .公費含む区分支給限度対象外_単位数(j) += CInt(Fix(0.5 + CDbl(l) * i特地加算率 / 100))
                        .公費含むサービス単位数_金額(j) = .公費含む区分支給限度対象外_単位数(j)
                    End If
                    .公費含む区分支給限度基準内単位数(j) = 0
                Next
                calc別表_金額計算(tokuchi, iサービス種類限定の公費リスト, i全部の公費リスト, False)
                If 0 < .公費含むサービス単位数_金額(0) Then o提供票リスト.Add(tokuchi)
            End With
        End With
    End Sub

    ''' <summary>
    ''' Prices one row. It computes the total cost from insured units and the unit price, then the
    ''' insurance share and the first, second and third public-expense claims. The claims are moved
    ''' to the positions of the full public list and reduced by personal burdens, then the user's
    ''' insured and self-pay amounts are set. The personal burden left on the full list's entries is
    ''' reduced as it is used.
    ''' </summary>
    Private Shared Sub calc別表_金額計算(ByRef i別表データ As c請求_基本, ByRef iサービス種類を含む公費リスト As List(Of c請求_公費情報), ByRef i公費リスト As List(Of c請求_公費情報), ByVal is被保険者番号_H As Boolean)
        Dim i全額自費単位数 As Integer
        Dim d単価 As Double
        Dim i保険対象単位数, i金額, f, g As Integer
        Dim kouhi As c請求_公費情報
        Dim i, j As Integer
        With i別表データ
            ' Insured units are slot 0 within the category limit plus slot 0 outside it.
            i保険対象単位数 = .公費含む区分支給限度基準内単位数(0) + .公費含む区分支給限度対象外_単位数(0) + 0
            ' Money amounts truncate: 1000 units at 1105 cost 11050, the insurer pays 9945 at 90%,
            ' and 1105 is left for the user.
            .費用総額 = CInt(Fix(CDbl(i保険対象単位数) * .単位数単価 / 100))
            .保険給付額 = CInt(Fix(.費用総額 * .保険給付率 / 100))
            For f = 0 To .公費請求額.Length - 1
                .公費請求額(0) = 0
            Next
            For g = 0 To .公費含む公費別請求額.Length - 1
                .公費含む公費別請求額(g) = 0
            Next
            i金額 = 0
            .公費計算用_データ.第一公費給付率 = 100
            .公費計算用_データ.第一公費用保険給付率 = CInt(Fix(.保険給付率))
            If 1 <= iサービス種類を含む公費リスト.Count Then
                .公費計算用_データ.第一公費給付率 = iサービス種類を含む公費リスト(0).公費の給付率
                ' A first program whose 制度 starts with 12, on a row with 0% insurance, pays 100%
                ' itself.
                If Mid(iサービス種類を含む公費リスト(0).制度, 1, 2) = "12" And .保険給付率 = 0 Then
                    .公費計算用_データ.第一公費用保険給付率 = 0
                    .公費計算用_データ.第一公費割合 = 100
                Else
                    ' Unless the program applies the row's insurance rate, the insurance rate
                    ' assumed alongside it is 90.
                    If .公費計算用_データ.第一公費用保険給付率 <> 90 AndAlso Not iサービス種類を含む公費リスト(0).Is保険給付率適用 Then .公費計算用_データ.第一公費用保険給付率 = 90
                    .公費計算用_データ.第一公費割合 = iサービス種類を含む公費リスト(0).公費の給付率 - .公費計算用_データ.第一公費用保険給付率
                End If
                .公費本人負担額(0) = iサービス種類を含む公費リスト(0).計算用_本人負担額
            End If
            .公費計算用_データ.第二公費給付率 = 100
            .公費計算用_データ.第二公費用保険給付率 = CInt(Fix(.保険給付率))
            If 2 <= iサービス種類を含む公費リスト.Count Then
                .公費計算用_データ.第二公費給付率 = iサービス種類を含む公費リスト(1).公費の給付率
                If .公費計算用_データ.第二公費用保険給付率 <> 90 AndAlso Not iサービス種類を含む公費リスト(1).Is保険給付率適用 Then .公費計算用_データ.第二公費用保険給付率 = 90
                .公費計算用_データ.第一と第二混合公費割合 = iサービス種類を含む公費リスト(1).公費の給付率 - iサービス種類を含む公費リスト(0).公費の給付率
                .公費計算用_データ.第二公費割合 = iサービス種類を含む公費リスト(1).公費の給付率
                .公費本人負担額(1) = iサービス種類を含む公費リスト(1).計算用_本人負担額
            End If
            .公費計算用_データ.第三公費給付率 = 100
            .公費計算用_データ.第三公費用保険給付率 = CInt(Fix(.保険給付率))
            If 3 <= iサービス種類を含む公費リスト.Count Then
                .公費計算用_データ.第三公費給付率 = iサービス種類を含む公費リスト(2).公費の給付率
                If .公費計算用_データ.第三公費用保険給付率 <> 90 AndAlso Not iサービス種類を含む公費リスト(2).Is保険給付率適用 Then .公費計算用_データ.第三公費用保険給付率 = 90
                .公費計算用_データ.第三公費割合 = iサービス種類を含む公費リスト(2).公費の給付率 - iサービス種類を含む公費リスト(1).公費の給付率
                .公費本人負担額(2) = iサービス種類を含む公費リスト(2).計算用_本人負担額
            End If
            .公費計算用_データ.保険対象全体の単位数 = i保険対象単位数
            .公費計算用_データ.第一公費のみの対象単位数 = .公費含む区分支給限度基準内単位数(1) + .公費含む区分支給限度対象外_単位数(1)
            .公費計算用_データ.第一と第二公費の対象単位数 = .公費含む区分支給限度基準内単位数(4) + .公費含む区分支給限度基準内単位数(7) + .公費含む区分支給限度対象外_単位数(4) + .公費含む区分支給限度対象外_単位数(7)
            .公費計算用_データ.第二公費のみの対象単位数 = .公費含む区分支給限度基準内単位数(2) + .公費含む区分支給限度対象外_単位数(2)
            .公費計算用_データ.公費対象外単位数 = .公費計算用_データ.保険対象全体の単位数 - (.公費計算用_データ.第一公費のみの対象単位数 + .公費計算用_データ.第一と第二公費の対象単位数 + .公費計算用_データ.第二公費のみの対象単位数)
            .公費計算用_データ.保険分請求額 = .保険給付額
            ' The first program claims its rate minus the insurance rate on the units eligible for
            ' it; for example, 2000 units at 1000 with rates 100 and 90 claim 20000 × 10 / 100 =
            ' 2000.
            i金額 = CInt(Fix((.公費計算用_データ.第一公費のみの対象単位数 + .公費計算用_データ.第一と第二公費の対象単位数) * .単位数単価 / 100))
            .公費計算用_データ.第一公費請求額 = CInt(Fix(i金額 * (.公費計算用_データ.第一公費給付率 - .公費計算用_データ.第一公費用保険給付率) / 100))
            ' A 100% first program that covers every unit takes the whole remainder after
            ' insurance, which absorbs the truncation.
            If .公費計算用_データ.第一公費給付率 = 100 AndAlso .公費計算用_データ.第二公費のみの対象単位数 = 0 AndAlso .公費計算用_データ.公費対象外単位数 = 0 Then
                i金額 = CInt(Fix(.公費計算用_データ.保険対象全体の単位数 * .単位数単価 / 100))
                .公費計算用_データ.第一公費請求額 = i金額 - .公費計算用_データ.保険分請求額
            End If
            i金額 = CInt(Fix(.公費計算用_データ.第一と第二公費の対象単位数 * .単位数単価 / 100))
            .公費計算用_データ.第一と第二公費請求額_併用分 = CInt(Fix(i金額 * (.公費計算用_データ.第二公費給付率 - .公費計算用_データ.第一公費給付率) / 100))
            i金額 = CInt(Fix(.公費計算用_データ.第二公費のみの対象単位数 * .単位数単価 / 100))
            .公費計算用_データ.第二公費請求額_保険併用分 = CInt(Fix(i金額 * (.公費計算用_データ.第二公費給付率 - .公費計算用_データ.第二公費用保険給付率) / 100))
            .公費計算用_データ.第二公費請求額 = .公費計算用_データ.第一と第二公費請求額_併用分 + .公費計算用_データ.第二公費請求額_保険併用分
            ' The same rule for a 100% second program covering every unit, after insurance and the
            ' first claim.
            If .公費計算用_データ.第二公費給付率 = 100 AndAlso .公費計算用_データ.第一公費のみの対象単位数 = 0 AndAlso .公費計算用_データ.公費対象外単位数 = 0 Then
                i金額 = CInt(Fix(.公費計算用_データ.保険対象全体の単位数 * .単位数単価 / 100))
                .公費計算用_データ.第二公費請求額 = i金額 - .公費計算用_データ.保険分請求額 - .公費計算用_データ.第一公費請求額
            End If
            .公費請求額(0) = .公費計算用_データ.第一公費請求額
            .公費請求額(1) = .公費計算用_データ.第二公費請求額
            .公費請求額(2) = 0
            ' Moves claims and burdens from the filtered list's order to the index of the same 制度
            ' in the full list, but only when that index is higher.
            For j = iサービス種類を含む公費リスト.Count - 1 To 0 Step -1
                kouhi = iサービス種類を含む公費リスト(j)
                For i = i公費リスト.Count - 1 To 0 Step -1
                    If kouhi.制度 = i公費リスト(i).制度 Then
                        If j < i Then
                            .公費請求額(i) = .公費請求額(j)
                            .公費請求額(j) = 0
                            .公費本人負担額(i) = .公費本人負担額(j)
                            .公費本人負担額(j) = 0
                        End If
                    End If
                Next
            Next
            ' The personal burden is capped by the claim and subtracted from it, then deducted
            ' from what remains on the shared list entry, so later rows see less burden.
            .公費本人負担額(0) = Math.Min(.公費本人負担額(0), .公費請求額(0))
            .公費請求額(0) = .公費請求額(0) - .公費本人負担額(0)
            If 1 <= i公費リスト.Count Then i公費リスト(0).計算用_本人負担額 = Math.Max(0, i公費リスト(0).計算用_本人負担額 - .公費本人負担額(0))
            .公費本人負担額(1) = Math.Min(.公費本人負担額(1), .公費請求額(1))
            .公費請求額(1) = .公費請求額(1) - .公費本人負担額(1)
            If 2 <= i公費リスト.Count Then i公費リスト(1).計算用_本人負担額 = Math.Max(0, i公費リスト(1).計算用_本人負担額 - .公費本人負担額(1))
            .公費本人負担額(2) = Math.Min(.公費本人負担額(2), .公費請求額(2))
            .公費請求額(2) = .公費請求額(2) - .公費本人負担額(2)
            If 3 = i公費リスト.Count Then i公費リスト(2).計算用_本人負担額 = Math.Max(0, i公費リスト(2).計算用_本人負担額 - .公費本人負担額(2))
            .利用者負担額_保険対象分 = .費用総額 - .保険給付額
            ' With 0% insurance the insured user share is 0, or the sum of personal burdens when
            ' is被保険者番号_H is set; without H the full cost is added to self-pay below.
            If 0 = .保険給付率 Then
                .利用者負担額_保険対象分 = 0
                If is被保険者番号_H Then .利用者負担額_保険対象分 = .公費本人負担額(0) + .公費本人負担額(1) + .公費本人負担額(2)
            End If
            ' Self-pay units are those over the type limit, over the category limit and the
            ' full-burden units, priced at 単価 / 100 each, or 1 each for 保険外; for example, 300
            ' units at 1055 give 3165.
            i全額自費単位数 = .種類支給限度基準を超える単位数 + .区分支給限度基準を超える単位数 + .利用者全額負担分単位数 + 0
            d単価 = .単位数単価 / 100
            If .Is保険外サービス Then d単価 = 1
            .利用者負担額_全額自費分 = CInt(Fix(i全額自費単位数 * d単価))
            If Not is被保険者番号_H AndAlso 0 = .保険給付率 Then
                .利用者負担額_全額自費分 += .費用総額
            End If
        End With
    End Sub

    ''' <summary>
    ''' Full copy: starts from Clone数値項目以外, then copies Integer and Double fields, copies the count,
    ''' unit and money arrays element by element into the clone's own arrays, and copies the whole 9
    ''' × 32 grid. The clone gets a new GUID key.
    ''' </summary>
    Public Shared Function Clone完全(ByRef orgInstance As c請求_基本) As c請求_基本
        Dim i As Integer
        Dim newInstance As c請求_基本 = Clone数値項目以外(orgInstance)
        i = 0
        Dim field As System.Reflection.FieldInfo
        Dim j As Integer
        For Each field In mPublicFieldList
            With field
                If .FieldType.Name = "Int32" Then
                    .SetValue(newInstance, .GetValue(orgInstance))
                ElseIf "Double" = .FieldType.Name Then
                    .SetValue(newInstance, .GetValue(orgInstance))
                ElseIf .Name = "公費含む回数" Then
                    For i = 0 To orgInstance.公費含む回数.Length - 1
                        newInstance.公費含む回数(i) = orgInstance.公費含む回数(i)
                    Next
                ElseIf .Name = "公費含むサービス単位数_金額" Then
                    For i = 0 To orgInstance.公費含むサービス単位数_金額.Length - 1
                        newInstance.公費含むサービス単位数_金額(i) = orgInstance.公費含むサービス単位数_金額(i)
                    Next
                ElseIf .Name = "公費含む種類支給限度基準内単位数" Then
                    For i = 0 To orgInstance.公費含む種類支給限度基準内単位数.Length - 1
                        newInstance.公費含む種類支給限度基準内単位数(i) = orgInstance.公費含む種類支給限度基準内単位数(i)
                    Next
                ElseIf .Name = "公費含む区分支給限度基準内単位数" Then
                    For i = 0 To orgInstance.公費含む区分支給限度基準内単位数.Length - 1
                        newInstance.公費含む区分支給限度基準内単位数(i) = orgInstance.公費含む区分支給限度基準内単位数(i)
                    Next
                ElseIf .Name = "公費請求額" Then
                    For i = 0 To orgInstance.公費請求額.Length - 1
                        newInstance.公費請求額(i) = orgInstance.公費請求額(i)
                    Next
                ElseIf .Name = "公費含む区分支給限度対象外_単位数" Then
                    For i = 0 To orgInstance.公費含む区分支給限度対象外_単位数.Length - 1
                        newInstance.公費含む区分支給限度対象外_単位数(i) = orgInstance.公費含む区分支給限度対象外_単位数(i)
                    Next
                ElseIf .Name = "公費含む公費別請求額" Then
                    For i = 0 To orgInstance.公費含む公費別請求額.Length - 1
                        newInstance.公費含む公費別請求額(i) = orgInstance.公費含む公費別請求額(i)
                    Next
                ElseIf .Name = "公費含む利用者負担額" Then
                    For i = 0 To orgInstance.公費含む利用者負担額.Length - 1
                        newInstance.公費含む利用者負担額(i) = orgInstance.公費含む利用者負担額(i)
                    Next
                ElseIf .Name = "日付リスト" Then
                    For i = 0 To 8
                        For j = 0 To 31
                            newInstance.日付リスト.サービス日(i, j) = orgInstance.日付リスト.サービス日(i, j)
                        Next
                    Next
                End If
            End With
        Next
        newInstance.更新キー = Guid.NewGuid().ToString()
        Return newInstance
    End Function

    ''' <summary>
    ''' Creates a row through the option-row constructor with the original as parent and fills the
    ''' shared field cache on first use. It then copies every cached field except Integer,
    ''' Integer-array and 日付リスト fields by reflection; reference-typed fields are assigned, so the
    ''' clone shares those objects.
    ''' </summary>
    Public Shared Function Clone数値項目以外(ByRef orgInstance As c請求_基本) As c請求_基本
        Dim newInstance As New c請求_基本(orgInstance, orgInstance.サービスコード, "MadeByClone", en.スケジュール_算定単位.一回または一日につき)
        Dim classType As Type
        If UBound(mPublicFieldList) < 0 Then
            classType = newInstance.GetType()
            mPublicFieldList = mClassPool.GetClassPool(classType)
        End If
        Dim field As System.Reflection.FieldInfo
        For Each field In mPublicFieldList
            With field
                If Not (.FieldType.Name = "Int32" Or .FieldType.Name = "Int32[]" Or .Name = "日付リスト") Then
                    .SetValue(newInstance, .GetValue(orgInstance))
                End If
            End With
        Next
        newInstance.更新キー = Guid.NewGuid().ToString()
        Return newInstance
    End Function

    ''' <summary>
    ''' Copy used for a new detail row: it copies every cached field except 割引後単位数, 公費含む回数,
    ''' 公費含むサービス単位数_金額 and 日付リスト. Those keep their constructor values, so the row starts at zero
    ''' with its own grid. Other array fields are assigned, so they are shared with the source.
    ''' </summary>
    Public Shared Function Clone日付リスト_回数_単位数以外(ByRef orgInstance As c請求_基本) As c請求_基本
        Dim newInstance As New c請求_基本(orgInstance, orgInstance.サービスコード, "MadeByClone", en.スケジュール_算定単位.一回または一日につき)
        Dim classType As Type
        If UBound(mPublicFieldList) < 0 Then
            classType = newInstance.GetType()
            mPublicFieldList = mClassPool.GetClassPool(classType)
        End If
        Dim field As System.Reflection.FieldInfo
        For Each field In mPublicFieldList
            With field
                If Not (.Name = "割引後単位数" OrElse .Name = "公費含む回数" OrElse .Name = "公費含むサービス単位数_金額" OrElse .Name = "日付リスト") Then
                    .SetValue(newInstance, .GetValue(orgInstance))
                End If
            End With
        Next
        newInstance.更新キー = Guid.NewGuid().ToString()
        Return newInstance
    End Function

    ''' <summary>
    ''' Looks up the unit price by region 1–5 (the table row) and type (its position in syuruiList);
    ''' for example, type 13 in region 2 is position 8 of tanka2, giving 1055. An unknown type or
    ''' region returns 0.
    ''' </summary>
    Public Shared Function Get単位数単価(ByVal iサービス種類 As Integer, ByVal i地域区分 As String) As Integer
        Dim syuruiList() As Integer = {1, 11, 61, 12, 62, 71, 43, 46, 13, 63, 14, 64, 16, 66, 72, 74, 73, 75, 15, 65, 21, 24, 22, 25, 23, 26, 32, 37, 33, 35, 38, 39, 51, 52, 53, 54, 17, 67, 31, 34}
        Dim tanka1() As Integer = {1105, 1105, 1105, 1105, 1105, 1105, 1105, 1105, 1083, 1083, 1083, 1083, 1083, 1083, 1083, 1083, 1083, 1083, 1068, 1068, 1068, 1068, 1068, 1068, 1068, 1068, 1068, 1068, 1068, 1068, 1068, 1068, 1068, 1068, 1068, 1068, 1000, 1000, 1000, 1000}
        Dim tanka2() As Integer = {1070, 1070, 1070, 1070, 1070, 1070, 1070, 1070, 1055, 1055, 1055, 1055, 1055, 1055, 1055, 1055, 1055, 1055, 1045, 1045, 1045, 1045, 1045, 1045, 1045, 1045, 1045, 1045, 1045, 1045, 1045, 1045, 1045, 1045, 1045, 1045, 1000, 1000, 1000, 1000}
        Dim tanka3() As Integer = {1042, 1042, 1042, 1042, 1042, 1042, 1042, 1042, 1033, 1033, 1033, 1033, 1033, 1033, 1033, 1033, 1033, 1033, 1027, 1027, 1027, 1027, 1027, 1027, 1027, 1027, 1027, 1027, 1027, 1027, 1027, 1027, 1027, 1027, 1027, 1027, 1000, 1000, 1000, 1000}
        Dim tanka4() As Integer = {1035, 1035, 1035, 1035, 1035, 1035, 1035, 1035, 1028, 1028, 1028, 1028, 1028, 1028, 1028, 1028, 1028, 1028, 1023, 1023, 1023, 1023, 1023, 1023, 1023, 1023, 1023, 1023, 1023, 1023, 1023, 1023, 1023, 1023, 1023, 1023, 1000, 1000, 1000, 1000}
        Dim tanka5() As Integer = {1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000, 1000}
        Dim tankaList()() As Integer = {tanka1, tanka2, tanka3, tanka4, tanka5}
        Dim iKubun, idx As Integer
        iKubun = fc.ToInt(i地域区分, False)
        If 1 <= iKubun AndAlso iKubun <= 5 Then
            For idx = 0 To syuruiList.Length - 1
                If syuruiList(idx) = iサービス種類 Then Return tankaList(iKubun - 1)(idx)
            Next
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Monthly maximum by care-level string, with one table for target year-months at or after the
    ''' threshold value and another before it; an unrecognised level returns 0.
    ''' </summary>
    Public Shared Function Get月内_最高支給限度額(ByVal i対象年月 As Integer, ByVal i要介護度 As String) As Integer
        Dim gendo As Integer = 0
        If 201404 <= i対象年月 Then
            Select Case i要介護度
                Case "要支援１"
                    gendo = 5003
                Case "要支援２"
                    gendo = 10473
                Case "要介護１"
                    gendo = 16692
                Case "要介護２"
                    gendo = 19616
                Case "要介護３"
                    gendo = 26931
                Case "要介護４"
                    gendo = 30806
                Case "要介護５"
                    gendo = 36065
            End Select
        Else
            Select Case i要介護度
                Case "要支援１"
                    gendo = 4970
                Case "要支援２"
                    gendo = 10400
                Case "要介護１"
                    gendo = 16580
                Case "要介護２"
                    gendo = 19480
                Case "要介護３"
                    gendo = 26750
                Case "要介護４"
                    gendo = 30600
                Case "要介護５"
                    gendo = 35830
            End Select
        End If
        Return gendo
    End Function

    ''' <summary>
    ''' Maps a numeric type to a name: 番号つき gives the type number, a colon and the full name; 短縮名
    ''' gives the abbreviation; カレンダー表示名称 gives the abbreviation, minus its first two characters for
    ''' the types that strip them. An unknown type gives an empty name, so 番号つき returns only the
    ''' number and colon.
    ''' </summary>
    Public Shared Function Getサービス種類名称(ByVal syurui As Integer, Optional ByVal getサービス種類名称オプション As en.Getサービス種類名称_オプション = en.Getサービス種類名称_オプション.番号つき) As String
        Dim meisyo As String
        Dim ryaku As String = ""
        meisyo = ""
        Select Case syurui
            Case 43
                meisyo = "居宅介護支援"
                ryaku = meisyo
            Case 46
                meisyo = "介護予防支援"
                ryaku = meisyo
            Case 11
                meisyo = "訪問介護"
                ryaku = meisyo
            Case 12
                meisyo = "訪問入浴"
                ryaku = meisyo
            Case 13
                meisyo = "訪問看護"
                ryaku = meisyo
            Case 14
                meisyo = "訪問リハ"
                ryaku = meisyo
            Case 15
                meisyo = "通所介護"
                ryaku = meisyo
            Case 16
                meisyo = "通所リハ"
                ryaku = meisyo
            Case 17
                meisyo = "用具貸与"
                ryaku = meisyo
            Case 21
                meisyo = "短期入所"
                ryaku = meisyo
            Case 22
                meisyo = "短期療養"
                ryaku = meisyo
            Case 23
                meisyo = "短期医療"
                ryaku = meisyo
            Case 24
                meisyo = "介護予防短期入所"
                ryaku = "予防短期入所"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then ryaku = Mid(ryaku, 3)
            Case 25
                meisyo = "介護予防短期療養"
                ryaku = "予防短期療養"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then ryaku = Mid(ryaku, 3)
            Case 26
                meisyo = "介護予防短期医療"
                ryaku = "予防短期医療"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then ryaku = Mid(ryaku, 3)
            Case 61
                meisyo = "介護予防訪問介護"
                ryaku = "予防訪問介護"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then ryaku = Mid(ryaku, 3)
            Case 62
                meisyo = "介護予防訪問入浴"
                ryaku = "予防訪問入浴"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then ryaku = Mid(ryaku, 3)
            Case 63
                meisyo = "介護予防訪問看護"
                ryaku = "予防訪問看護"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then ryaku = Mid(ryaku, 3)
            Case 64
                meisyo = "介護予防訪問リハ"
                ryaku = "予防訪問リハ"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then ryaku = Mid(ryaku, 3)
            Case 65
                meisyo = "介護予防通所介護"
                ryaku = "予防通所介護"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then ryaku = Mid(ryaku, 3)
            Case 66
                meisyo = "介護予防通所リハ"
                ryaku = "予防通所リハ"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then ryaku = Mid(ryaku, 3)
            Case 67
                meisyo = "介護予防用具貸与"
                ryaku = "予防用具貸与"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then ryaku = Mid(ryaku, 3)
            Case 71
                meisyo = "夜間対応型訪問介護"
                ryaku = "夜間訪問"
            Case 72
                meisyo = "認知症対応型通所介護"
                ryaku = "認知通所"
            Case 73
                meisyo = "小規模多機能型居宅介護"
                ryaku = "小規模多機能"
            Case 74
                meisyo = "介護予防認知症対応型通所介護"
                ryaku = "予防認知通所"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then ryaku = Mid(ryaku, 3)
            Case 75
                meisyo = "介護予防小規模多機能型居宅介護"
                ryaku = "予防小規模"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then ryaku = Mid(ryaku, 3)
            Case 31
                meisyo = "居宅療養管理指導"
                ryaku = "居宅療養"
            Case 34
                meisyo = "介護予防居宅療養管理指導"
                ryaku = "予防居宅療養"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then ryaku = Mid(ryaku, 3)
            Case 38
                meisyo = "認知症対応型共同生活介護(短期利用)"
                ryaku = "GH(短期)"
            Case 39
                meisyo = "介護予防認知症対応型共同生活介護(短期利用)"
                ryaku = "予防GH(短期)"
                If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then ryaku = Mid(ryaku, 3)
            Case 32
                meisyo = "認知症対応型共同生活介護(短期利用以外)"
                ryaku = "認知GH"
            Case 37
                meisyo = "介護予防認知症対応型共同生活介護(短期利用以外)"
                ryaku = "予防認知GH"
            Case 36
                meisyo = "地域密着型特定施設入居者生活介護"
                ryaku = "地域特定施設"
            Case 33
                meisyo = "特定施設入居者生活介護"
                ryaku = "特定施設"
            Case 35
                meisyo = "介護予防特定施設入居者生活介護"
                ryaku = "予防特定施設"
            Case 51, 54
                meisyo = "老人福祉施設"
                ryaku = "福祉施設"
            Case 52
                meisyo = "老人保健施設"
                ryaku = "保健施設"
            Case 55
                meisyo = "介護医療院"
                ryaku = "介護医療院"
            Case 99
                meisyo = "保険外"
                ryaku = meisyo
            Case 27
                meisyo = "特定施設(短期利用)"
                ryaku = "特定施設(短期)"
            Case 28
                meisyo = "地域特定施設(短期利用)"
                ryaku = "地域特定(短期)"
        End Select
        If getサービス種類名称オプション = en.Getサービス種類名称_オプション.番号つき Then
            meisyo = CStr(syurui) & ":" & meisyo
        ElseIf getサービス種類名称オプション = en.Getサービス種類名称_オプション.短縮名 Then
            meisyo = ryaku
        ElseIf getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
            meisyo = ryaku
        End If
        Return meisyo
    End Function

    ''' <summary>
    ''' Numeric strings go to the integer overload; among non-numeric strings only 2A and 2B are
    ''' known.
    ''' </summary>
    Public Shared Function Getサービス種類名称(ByVal stSyurui As String, Optional ByVal getサービス種類名称オプション As en.Getサービス種類名称_オプション = en.Getサービス種類名称_オプション.番号つき) As String
        If IsNumeric(stSyurui) Then
            Return Getサービス種類名称(CInt(stSyurui), getサービス種類名称オプション)
        Else
            Dim meisyo As String
            Dim ryaku As String = ""
            meisyo = ""
            Select Case stSyurui
                Case "2A"
                    meisyo = "短期医療院"
                    ryaku = meisyo
                Case "2B"
                    meisyo = "介護予防短期医療院"
                    ryaku = "予防短期医療院"
                    If getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then ryaku = Mid(ryaku, 3)
            End Select
            If getサービス種類名称オプション = en.Getサービス種類名称_オプション.番号つき Then
                meisyo = stSyurui & ":" & meisyo
            ElseIf getサービス種類名称オプション = en.Getサービス種類名称_オプション.短縮名 Then
                meisyo = ryaku
            ElseIf getサービス種類名称オプション = en.Getサービス種類名称_オプション.カレンダー表示名称 Then
                meisyo = ryaku
            End If
            Return meisyo
        End If
    End Function

    ''' <summary>
    ''' Total-line name. Types 23 and 26 insert a facility label chosen by the first character of
    ''' the facility code, empty when that character is unknown. Unknown types return an empty
    ''' string.
    ''' </summary>
    Public Shared Function Get合計サービス種類名称(ByVal syurui As Integer, ByVal sisetuKubun23or26 As String) As String
        Dim meisyo As String = ""
        If 11 = syurui Then meisyo = "訪問介護合計"
        If 12 = syurui Then meisyo = "訪問入浴介護合計"
        If 13 = syurui Then meisyo = "訪問看護合計"
        If 14 = syurui Then meisyo = "訪問リハビリテーション合計"
        If 15 = syurui Then meisyo = "通所介護合計"
        If 16 = syurui Then meisyo = "通所リハビリテーション合計"
        If 17 = syurui Then meisyo = "福祉用具貸与合計"
        If 21 = syurui Then meisyo = "短期入所生活介護合計"
        If 22 = syurui Then meisyo = "短期入所療養介護（介護老人保健施設）合計"
        Dim sisetu23, sisetu26 As String
        If 23 = syurui Then
            sisetu23 = ""
            Select Case Mid(sisetuKubun23or26, 1, 1)
                Case "1"
                    sisetu23 = "病院療養型"
                Case "2"
                    sisetu23 = "診療所療養型"
                Case "3"
                    sisetu23 = "認知症疾患型"
                Case "4"
                    sisetu23 = "基準適合診療所型"
                Case "6"
                    sisetu23 = "ユニット型病院療養型"
                Case "7"
                    sisetu23 = "ユニット型診療所療養型"
                Case "8"
                    sisetu23 = "ユニット型認知症疾患型"
                Case "A"
                    sisetu23 = "病院経過型"
                Case "B"
                    sisetu23 = "認知症経過型"
                Case "C"
                    sisetu23 = "ユニット型病院経過型"
            End Select
            meisyo = "短期入所療養介護（" & sisetu23 & "）合計"
        End If
        If 24 = syurui Then meisyo = "介護予防短期入所生活介護合計"
        If 25 = syurui Then meisyo = "介護予防短期入所療養介護（介護老人保健施設）合計"
        If 26 = syurui Then
            sisetu26 = ""
            Select Case Mid(sisetuKubun23or26, 1, 1)
                Case "1"
                    sisetu26 = "病院療養型"
                Case "2"
                    sisetu26 = "診療所療養型"
                Case "3"
                    sisetu26 = "認知症疾患型"
                Case "4"
                    sisetu26 = "基準適合診療所型"
                Case "6"
                    sisetu26 = "ユニット型病院療養型"
                Case "7"
                    sisetu26 = "ユニット型診療所療養型"
                Case "8"
                    sisetu26 = "ユニット型認知症疾患型"
                Case "A"
                    sisetu26 = "病院経過型"
                Case "B"
                    sisetu26 = "認知症経過型"
                Case "C"
                    sisetu26 = "ユニット型病院経過型"
            End Select
            meisyo = "介護予防短期入所療養介護（" & sisetu26 & "）合計"
        End If
        If 32 = syurui Then meisyo = "認知症共同生活合計"
        If 33 = syurui Then meisyo = "特定施設合計"
        If 35 = syurui Then meisyo = "介護予防特定施設合計"
        If 36 = syurui Then meisyo = "地域密着型特定施設合計"
        If 37 = syurui Then meisyo = "介護予防認知症共同生活合計"
        If 51 = syurui Then meisyo = "介護老人福祉施設合計"
        If 54 = syurui Then meisyo = "地域密着型介護老人福祉施設合計"
        If 52 = syurui Then meisyo = "介護保健施設合計"
        If 55 = syurui Then meisyo = "介護医療院合計"
        If 61 = syurui Then meisyo = "介護予防訪問介護合計"
        If 62 = syurui Then meisyo = "介護予防訪問入浴介護合計"
        If 63 = syurui Then meisyo = "介護予防訪問看護合計"
        If 64 = syurui Then meisyo = "介護予防訪問リハビリテーション合計"
        If 65 = syurui Then meisyo = "介護予防通所介護合計"
        If 66 = syurui Then meisyo = "介護予防通所リハビリテーション合計"
        If 67 = syurui Then meisyo = "介護予防福祉用具貸与合計"
        If 71 = syurui Then meisyo = "夜間対応型訪問介護合計"
        If 72 = syurui Then meisyo = "認知症対応型通所介護合計"
        If 74 = syurui Then meisyo = "介護予防認知症対応型通所介護合計"
        If 73 = syurui Then meisyo = "小規模多機能型居宅介護合計"
        If 75 = syurui Then meisyo = "介護予防小規模多機能型居宅介護合計"
        If 31 = syurui Then meisyo = "居宅療養管理指導合計"
        If 34 = syurui Then meisyo = "介護予防居宅療養管理指導合計"
        If 38 = syurui Then meisyo = "認知症共同生活(短期利用)合計"
        If 39 = syurui Then meisyo = "介護予防認知症共同生活(短期利用)合計"
        If 27 = syurui Then meisyo = "特定施設(短期利用)合計"
        If 28 = syurui Then meisyo = "地域密着型特定施設(短期利用)合計"
        If 99 = syurui Then meisyo = "保険外サービス合計"
        Return meisyo
    End Function

    Public Shared Function Get合計サービス種類名称(ByVal stSyurui As String, ByVal sisetuKubun23or26 As String) As String
        If IsNumeric(stSyurui) Then
            Return Get合計サービス種類名称(CInt(stSyurui), sisetuKubun23or26)
        Else
            Dim meisyo As String = ""
            If "2A" = stSyurui Then meisyo = "短期入所療養介護（介護医療院）合計"
            If "2B" = stSyurui Then meisyo = "介護予防短期入所療養介護（介護医療院）合計"
            Return meisyo
        End If
    End Function

    Public Shared Function Getサービスコードから要介護度の取得(ByVal iサービス種類 As Integer, ByVal iサービスコード As String) As String
        Return ""
    End Function

    ''' <summary>
    ''' True when the type maps to itself through Get居宅To予防_サービス種類, except for types 71 and 99.
    ''' </summary>
    Public Shared Function Is予防サービス種類(ByVal syurui As Integer) As Boolean
        If 71 = syurui OrElse 99 = syurui OrElse syurui <> Get居宅To予防_サービス種類(syurui) Then
            Return False
        End If
        Return True
    End Function

    Public Shared Function Get予防To居宅_サービス種類(ByVal syurui As Integer) As Integer
        Return cV4_請求_基本.Get予防To居宅_サービス種類(syurui)
    End Function

    Public Shared Function Get予防To居宅_サービス種類(ByVal stSyurui As String) As String
        Return cV4_請求_基本.Get予防To居宅_サービス種類(stSyurui).ToString()
    End Function

    Public Shared Function Get居宅To予防_サービス種類(ByVal syurui As Integer) As Integer
        Return cV4_請求_基本.Get居宅To予防_サービス種類(syurui)
    End Function

    Public Shared Function Get居宅To予防_サービス種類(ByVal stSyurui As String) As String
        Return cV4_請求_基本.Get居宅To予防_サービス種類(stSyurui).ToString()
    End Function

    ''' <summary>
    ''' 30日超 rows get the 30日超 prefix.
    ''' </summary>
    Public Overridable Function Convertサービス名称(ByVal meisyo As String) As String
        If Is30日超スケジュール Then meisyo = "30日超" & meisyo
        Return meisyo
    End Function

    ''' <summary>
    ''' The string starts with the separator, so element 0 is empty and the numbered entries start
    ''' at index 1.
    ''' </summary>
    Public Shared Function Get退所後の状況() As String()
        Dim jokyo(0) As String
        jokyo = Split("/1.非該当/3.医療機関入院/4.死亡/5.その他/6.介護老人福祉施設入所/7.介護老人保健施設入所/8.介護療養型医療施設入院", "/")
        Return jokyo
    End Function

    ''' <summary>
    ''' Creates one weekly entry for each weekday on which grid row 0 has a booking; each entry
    ''' carries this row's type, office, code and times.
    ''' </summary>
    Public Function スケジュールから週間DBデータリスト作成() As List(Of c週間DB_データ)
        Dim weekList As New List(Of c週間DB_データ)
        ' A bound of 7 gives indexes 0–7; indexes 1 to 7 are used, matching character positions in
        ' 日月火水木金土.
        Dim is曜日あり(7) As Boolean
        Dim i日 As Integer
        Dim dDate As DateTime
        For i日 = 1 To 31
            If 日付リスト.サービス日(0, i日) > 0 Then
                dDate = DateSerial(Year(サービス開始_日時), Month(サービス開始_日時), i日)
                is曜日あり(fc.d日付関係.曜日_Index(dDate, True)) = True
            End If
        Next
        Dim i曜日 As Integer
        Dim weekData As c週間DB_データ
        Dim s終了時間, s開始時間 As String
        Dim d翌日 As DateTime
        For i曜日 = 1 To is曜日あり.Length - 1
            If Not is曜日あり(i曜日) Then Continue For
            weekData = スケジュールから週間DBデータ設定()
            With weekData
                s開始時間 = fc.d日付関係.時間HM(サービス開始_日時, False)
                s終了時間 = fc.d日付関係.時間HM(サービス終了_日時, False)
                ' Times are attached to a fixed base date, so only the time of day matters.
                .サービス開始日時 = DateJp.CDate("2099-01-01 " & s開始時間)
                If .Is通院乗降 Then
                    .サービス終了日時 = .サービス開始日時
                Else
                    .サービス終了日時 = DateJp.CDate("2099-01-01 " & s終了時間)
                    ' When the start time text sorts after the end time text, as with 22:00 to
                    ' 02:00, the end moves to the next day.
                    If s開始時間 > s終了時間 Then
                        d翌日 = DateSerial(Year(DateJp.CDate("2099-01-01")), Month(DateJp.CDate("2099-01-01")), 2)
                        .サービス終了日時 = DateJp.CDate(fc.d日付関係.西暦YMD(d翌日) & " " & s終了時間)
                    End If
                End If
                .対象_曜日 = Mid("日月火水木金土", i曜日, 1) & "曜日"
                .対象_サービス種類 = サービス種類
                .対象_FK_サービス事業者 = FK_事業所
                .対象_サービスコード = サービスコード
                .更新キー = Guid.NewGuid().ToString()
            End With
            weekList.Add(weekData)
        Next
        Return weekList
    End Function

    ''' <summary>
    ''' Overridable factory for a weekly entry; the base returns a new empty one, which the caller
    ''' then fills.
    ''' </summary>
    Public Overridable Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Dim weekData As New c週間DB_データ()
        Return weekData
    End Function

    Public Function スケジュールから月間DBデータリスト作成(ByVal iFK_利用者 As String, ByVal iFK_XXメイン As String) As List(Of c月間DB_データ)
        Dim monthList As New List(Of c月間DB_データ)
        Return monthList
    End Function

    Public Overridable Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        Dim monthData As New c月間DB_データ()
        Return monthData
    End Function

    ''' <summary>
    ''' Day grid of 9 rows by 32 columns (bounds 8 and 31), zeroed in the constructor.
    ''' </summary>
    Public Class c請求_日付
        Public サービス日(8, 31) As Integer
        Public Sub New()
            For i行 As Integer = 0 To 8
                For i列 As Integer = 0 To 31
                    サービス日(i行, i列) = 0
                Next
            Next
        End Sub

    End Class
    ''' <summary>
    ''' Per-row intermediate values of the public-expense calculation, overwritten by calc別表_金額計算;
    ''' the rates default to 100, with 90 for insurance.
    ''' </summary>
    Public Class c公費計算用_データ
        '各々の明細行にセットしておく、
        Public 保険対象全体の単位数 As Integer = 0
        Public 第一公費のみの対象単位数 As Integer = 0
        Public 第一と第二公費の対象単位数 As Integer = 0
        Public 第二公費のみの対象単位数 As Integer = 0
        Public 公費対象外単位数 As Integer = 0
        Public 保険分請求額 As Integer = 0
        Public 第一公費請求額 As Integer = 0
        Public 第一と第二公費請求額_併用分 As Integer = 0
        Public 第二公費請求額_保険併用分 As Integer = 0
        Public 第二公費請求額 As Integer = 0
        Public 利用者負担額 As Integer = 0
        Public 第一公費給付率 As Integer = 100
        Public 第一公費割合 As Integer = 100 - 90
        Public 第一公費用保険給付率 As Integer = 90 '第一公費を使用する場合の、当該サービスの保険給付率
        Public 第二公費給付率 As Integer = 100
        Public 第二公費割合 As Integer = 100 - 90
        Public 第二公費用保険給付率 As Integer = 90
        Public 第三公費給付率 As Integer = 100
        Public 第三公費割合 As Integer = 100 - 90
        Public 第三公費用保険給付率 As Integer = 90
        Public 第一と第二混合公費割合 As Integer = 0

    End Class

    ''' <summary>
    ''' Orders rows by 画面表示用ソートキー, with Nothing first.
    ''' </summary>
    Private Class cソート_画面表示用時間別_提供票_値比較
        Implements IComparer(Of c請求_基本)

        Public Function Compare(ByVal o1 As c請求_基本, ByVal o2 As c請求_基本) As Integer Implements IComparer(Of c請求_基本).Compare

            If o1 Is Nothing Or o2 Is Nothing Then
                If o1 Is Nothing And o2 Is Nothing Then
                    Return 0
                ElseIf o1 Is Nothing Then
                    Return -1
                Else
                    Return 1
                End If
            End If


            '詳しくはarrayListのヘルプ参照
            'ObjectXからObjectY と比較し、次の場合は、IComparer は負の整数を返す：
            Dim s1 As String = o1.画面表示用ソートキー
            Dim s2 As String = o2.画面表示用ソートキー

            ' The comparison uses VB string operators, so the module's Option Compare setting
            ' decides the order.
            If s1 > s2 Then
                Return 1
            ElseIf s1 = s2 Then
                Return 0
            Else
                Return -1
            End If
        End Function
    End Class
    ''' <summary>
    ''' Print ordering; it also compares 画面表示用ソートキー, with Nothing first.
    ''' </summary>
    Private Class cソート_印刷用事業所別_提供票_値比較
        Implements IComparer(Of c請求_基本)

        Public Function Compare(ByVal o1 As c請求_基本, ByVal o2 As c請求_基本) As Integer Implements IComparer(Of c請求_基本).Compare

            If o1 Is Nothing Or o2 Is Nothing Then
                If o1 Is Nothing And o2 Is Nothing Then
                    Return 0
                ElseIf o1 Is Nothing Then
                    Return -1
                Else
                    Return 1
                End If
            End If


            '詳しくはarrayListのヘルプ参照
            'ObjectXからObjectY と比較し、次の場合は、IComparer は負の整数を返す：
            Dim s1 As String
            Dim s2 As String

            Dim 項目() As String = Split(o1.利用提供票用集計キー, ".")
            項目 = fc.s文字関係.RedimPreserve(項目, 7)
            s1 = o1.画面表示用ソートキー
            項目 = Split(o2.利用提供票用集計キー, ".")
            項目 = fc.s文字関係.RedimPreserve(項目, 7)
            s2 = o2.画面表示用ソートキー


            If s1 > s2 Then
                Return 1
            ElseIf s1 = s2 Then
                Return 0
            Else
                Return -1
            End If
        End Function
    End Class

End Class
