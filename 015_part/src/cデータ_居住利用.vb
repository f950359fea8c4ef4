' Holds one charge row of the residence-service allocation table, for a user and a month and
' optionally a day, and works out its amount. Master data for the charge code is pulled lazily
' through load有料サービス情報. The master-derived properties call it first and cache the results in
' private fields. User names come the same way from the user cache. Set月単位の日割り情報 fills the
' prorated day count and daily price from the schedule, and _金額 chooses between the prorated
' amount and count times price. Shared members build a month-wide list of rows wrapped in
' c一覧表示用データ for display and sorting.
Option Explicit On
Imports FCLib

Public Class cデータ_居住利用
    Inherits cデータ_基本

    '   ■ 定義項目
    Public 課金単位 As String           ' 1:月単位　2:日単位
    Public 対象年月 As Integer          ' yyyyMM, 対応する過去がある
    Public 日付 As Integer              ' dd
    Public 居住日数 As Integer              ' 日割り用
    Public FK_利用者 As String                 ' T_利用者基本PK, 対応する過去がある
    Public 氏名 As String               '   記録時点での氏名
    Public 課金コード As String         ' T_コード管理PK, 対応する過去がある
    Public 課金名称 As String
    Public 料金計算単位 As String           ' 1:月単位　2:日単位
    Public 設定画面ID As String
    Public 記録日時 As DateTime         '   記録実行時の日時
    Public 職員コード As String         ' T_利用者基本PK
    Public ケア記録分類 As String       ' 1:実施済　2:中止3:禁止　4:不明

    Public 個数 As Integer
    Public 単価 As Integer              ' マスタ登録時の単価
    Public 日割り単価 As Integer     ' マスタ登録時の日割り単価
    Public コメント As String

#Region "外部データ"
    Private m最新_氏名 As String = ""
    Private m最新_氏名フリガナ As String = ""

    ''' <summary>
    ''' Filled on first read from the user cache, keyed by FK_利用者. When the cache returns an empty
    ''' PK_Key the value stays empty and the lookup repeats on the next read. A hit also overwrites
    ''' the stored 氏名 field with the current name and fills the kana cache.
    ''' </summary>
    Public ReadOnly Property _最新_氏名() As String
        Get
            If "" = m最新_氏名 Then
                Dim o利用者 As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
                If Not "" = o利用者.PK_Key Then
                    m最新_氏名 = o利用者.simei
                    氏名 = m最新_氏名
                    m最新_氏名フリガナ = o利用者.simeiKana
                End If
            End If
            Return m最新_氏名
        End Get
    End Property
    ''' <summary>
    ''' Same lazy lookup as _最新_氏名, but keyed on the kana cache being empty; either property fills
    ''' both caches.
    ''' </summary>
    Public ReadOnly Property _最新_氏名フリガナ() As String
        Get
            If "" = m最新_氏名フリガナ Then
                Dim o利用者 As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
                If Not "" = o利用者.PK_Key Then
                    m最新_氏名 = o利用者.simei
                    氏名 = m最新_氏名
                    m最新_氏名フリガナ = o利用者.simeiKana
                End If
            End If
            Return m最新_氏名フリガナ
        End Get
    End Property

    ''' <summary>
    ''' Sorts by kana, then target date, then display SEQ padded to four digits, so SEQ 7 becomes
    ''' 0007 and sorts before SEQ 12 (0012) for the same kana and date.
    ''' </summary>
    Public ReadOnly Property SortKey_フリガナ As String
        Get
            Return _最新_氏名フリガナ & "_" & fc.d日付関係.西暦YMD(_対象年月日) & "_" _
            & Format(_有料サービス_表示用SEQ番号, "0000")
        End Get
    End Property
    ''' <summary>
    ''' Seeds the user key and both name caches at once, so the lazy lookups above find them filled
    ''' and skip the cache.
    ''' </summary>
    Public Sub Set利用者情報(ByVal cr As cCashRiyosya)
        FK_利用者 = cr.PK_Key
        m最新_氏名 = cr.simei
        氏名 = m最新_氏名
        m最新_氏名フリガナ = cr.simeiKana
    End Sub


    Private m最新_請求サービス種類 As String
    Private m最新_課金名称 As String = ""
    Private m最新_Is前月から複写の対象とする As Boolean
    Private m最新_Is日単位のサービスで前月から複写の対象とする As Boolean
    ''' <summary>
    ''' -1 marks the display SEQ as not yet read; _有料サービス_表示用SEQ番号 retries the master lookup while
    ''' it stays -1.
    ''' </summary>
    Private m有料サービス_表示用SEQ番号 As Integer = -1
    Private mIs日割り単価_未設定 As Boolean
    Private mIs有効フラグ As Boolean

    Public Enum en課金単位
        不明
        月単位
        日単位
        随時
    End Enum
    Public Enum en料金計算単位
        不明
        固定
        指定
    End Enum

    ''' <summary>
    ''' The setter writes the code, a dot and the enum name, e.g. 日単位 becomes "2.日単位". 不明 matches no
    ''' branch and leaves the field unchanged. The getter reads the leading number through fc.ToInt,
    ''' and any code other than 1, 2 or 3 reads back as 不明.
    ''' </summary>
    Public Property _p課金単位() As en課金単位
        Get
            If 1 = FCLib.fc.ToInt(Me.課金単位) Then Return en課金単位.月単位
            If 2 = FCLib.fc.ToInt(Me.課金単位) Then Return en課金単位.日単位
            If 3 = FCLib.fc.ToInt(Me.課金単位) Then Return en課金単位.随時
            Return en課金単位.不明
        End Get
        Set(value As en課金単位)
            If en課金単位.月単位 = value Then Me.課金単位 = CStr(1) & "." & en課金単位.月単位.ToString
            If en課金単位.日単位 = value Then Me.課金単位 = CStr(2) & "." & en課金単位.日単位.ToString
            If en課金単位.随時 = value Then Me.課金単位 = CStr(3) & "." & en課金単位.随時.ToString
        End Set
    End Property

    ''' <summary>
    ''' Same encoding as _p課金単位 but with only codes 1 and 2; setting 不明 leaves the field unchanged.
    ''' </summary>
    Public Property _p料金計算単位() As en料金計算単位
        Get
            If 1 = FCLib.fc.ToInt(Me.料金計算単位) Then Return en料金計算単位.固定
            If 2 = FCLib.fc.ToInt(Me.料金計算単位) Then Return en料金計算単位.指定
            Return en料金計算単位.不明
        End Get
        Set(value As en料金計算単位)
            If en料金計算単位.固定 = value Then Me.料金計算単位 = CStr(1) & "." & en料金計算単位.固定.ToString
            If en料金計算単位.指定 = value Then Me.料金計算単位 = CStr(2) & "." & en料金計算単位.指定.ToString
        End Set
    End Property

    ''' <summary>
    ''' Copies the master record into this row and its caches. load有料サービス情報 tests only whether
    ''' m最新_課金名称 is empty, so a master with an empty name is copied again on each property read.
    ''' </summary>
    Public Sub Set有料サービス情報(ByVal yd As cデータ_登録_有料サービス)
        課金コード = yd.課金コード
        m最新_課金名称 = yd.課金名称
        m最新_Is前月から複写の対象とする = yd.前月から複写の対象とする
        m最新_Is日単位のサービスで前月から複写の対象とする = yd.日単位の翌月以降への一括複写対象とする
        課金名称 = m最新_課金名称
        課金単位 = yd.課金単位
        料金計算単位 = yd.料金計算単位
        mサービス種類 = yd.対象_サービス種類
        ' A fixed price comes from the master amount adjusted to the month end of 対象年月. A
        ' specified price takes the master default only when 初期値あり is set; otherwise the current
        ' 単価 is kept.
        If _p料金計算単位 = en料金計算単位.固定 Then
            単価 = Null2Int(yd._金額_日数調整後(fc.d日付関係.西暦YM_Int2Date月末(対象年月), -1))
        ElseIf _p料金計算単位 = en料金計算単位.指定 Then
            If yd.初期値あり Then 単価 = Null2Int(yd.デフォルト金額)
        End If
        m有料サービス_表示用SEQ番号 = yd.表示順SEQ番号
        mIs日割り単価_未設定 = yd.Is日割り単価_未設定()
        mIs有効フラグ = yd.有効フラグ
        ' An empty service kind is stored as "0", which the service-kind properties below report
        ' as "99".
        If "" = yd.対象_サービス種類 Then
            m最新_請求サービス種類 = "0"
        Else
            m最新_請求サービス種類 = yd.対象_サービス種類
        End If
    End Sub

    ''' <summary>
    ''' Both outputs start as Integer.MinValue, the value ToString tests with isNullInt. They stay
    ''' so unless the master has a daily price and the user lived fewer days than the month has.
    ''' </summary>
    Public Sub Set月単位の日割り情報(ByVal i居住情報 As cデータ_利用者_スケジュール情報)
        Call load有料サービス情報()
        居住日数 = Integer.MinValue
        日割り単価 = Integer.MinValue
        Dim o有料サービス As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Find(課金コード)
        If Not o有料サービス.Is日割り単価_未設定() Then
            Dim int居住日数 As Integer
            Dim e計算方法 As cデータ_利用者_スケジュール情報.en居住日数計算方法 = cデータ_利用者_スケジュール情報.en居住日数計算方法.最初の日から最終日までで途中不在でも関係なし
            e計算方法 = cデータ_利用者_スケジュール情報.en居住日数計算方法.正確に居住している日数
            ' Rooms default to the combined admission-or-short-stay type and are narrowed when the
            ' master's service kind is a short-stay or admission kind. A rent code reports "99"
            ' and keeps the default.
            Dim e部屋タイプ As en.居住日数カウント時の部屋のタイプ = en.居住日数カウント時の部屋のタイプ.入所またはショートステイ
            If cV4_請求_基本.Is短期系サービス種類(_最新_マスター登録時のサービス種類) Then
                e部屋タイプ = en.居住日数カウント時の部屋のタイプ.ショートステイ
            ElseIf cV4_請求_基本.Is入所系サービス種類(_最新_マスター登録時のサービス種類) Then
                e部屋タイプ = en.居住日数カウント時の部屋のタイプ.入所
            End If
            int居住日数 = i居住情報.Get居住日数(e計算方法, FK_利用者, e部屋タイプ, o有料サービス.課金コード)
            ' Comparing with the day number of the month's last day detects a full month. In a
            ' 30-day month, 30 days leaves no proration, while 12 days sets 居住日数 to 12 and fetches
            ' the daily price for the month's first day.
            If int居住日数 <> fc.d日付関係.日付D_Int(i居住情報.対象年月_終了日) Then
                居住日数 = int居住日数
                日割り単価 = o有料サービス(i居住情報.対象年月_開始日)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads master data only while the cached charge name is empty, and only when Find returns a
    ''' record with a non-empty charge code.
    ''' </summary>
    Private Sub load有料サービス情報()
        If "" = m最新_課金名称 Then
            Dim o有料サービス As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Find(課金コード)
            If Not "" = o有料サービス.課金コード Then Set有料サービス情報(o有料サービス)
        End If
    End Sub

    Public ReadOnly Property _Is有効フラグ() As Boolean
        Get
            Call load有料サービス情報()
            Return mIs有効フラグ
        End Get
    End Property

    Public ReadOnly Property _最新_請求サービス種類() As String
        Get
            Call load有料サービス情報()
            If Not "0" = m最新_請求サービス種類 Then Return m最新_請求サービス種類
            Return "99"
        End Get
    End Property

    ''' <summary>
    ''' Unlike _最新_請求サービス種類, this also reports "99" for the rent code, so rent is never matched as a
    ''' short-stay or admission kind.
    ''' </summary>
    Public ReadOnly Property _最新_マスター登録時のサービス種類() As String
        Get
            Call load有料サービス情報()
            If _Is家賃コード Then Return "99"
            If "0" = m最新_請求サービス種類 Then Return "99"
            Return m最新_請求サービス種類
        End Get
    End Property

    Public ReadOnly Property _Is家賃コード() As Boolean
        Get
            Return cデータ_登録_有料サービス.家賃コード = 課金コード
        End Get
    End Property

    Public ReadOnly Property _最新_課金名称() As String
        Get
            Call load有料サービス情報()
            Return m最新_課金名称
        End Get
    End Property

    Public ReadOnly Property _最新_前月から複写の対象とする() As Boolean
        Get
            Call load有料サービス情報()
            Return m最新_Is前月から複写の対象とする
        End Get
    End Property

    Public ReadOnly Property _最新_日単位のサービスで前月から複写の対象とする() As Boolean
        Get
            Call load有料サービス情報()
            Return m最新_Is日単位のサービスで前月から複写の対象とする
        End Get
    End Property

    Public ReadOnly Property _有料サービス_表示用SEQ番号() As Integer
        Get
            Call load有料サービス情報()
            ' Still -1 here means no master record was found; the value then stays -1 and the
            ' lookup repeats on each read.
            If -1 = m有料サービス_表示用SEQ番号 Then
                Dim o有料サービス As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Find(課金コード)
                If Not "" = o有料サービス.課金コード Then m有料サービス_表示用SEQ番号 = o有料サービス.表示順SEQ番号
            End If
            Return m有料サービス_表示用SEQ番号
        End Get
    End Property

    Public ReadOnly Property _Is日割り単価_未設定() As Boolean
        Get
            Call load有料サービス情報()
            Return mIs日割り単価_未設定
        End Get
    End Property

    ''' <summary>
    ''' The rent code always uses 単価 times 個数. Other monthly charges use daily price times days when
    ''' the master has a daily price and the row has a non-zero daily price, positive days and
    ''' positive count: 300 a day for 12 days gives 3600 whatever 個数 is. Every other case gives 単価
    ''' times 個数, e.g. 5000 × 2 = 10000.
    ''' </summary>
    Public ReadOnly Property _金額() As Integer
        Get
            Call load有料サービス情報()
            If cデータ_登録_有料サービス.家賃コード = 課金コード Then
            Else
                If _p課金単位 = en課金単位.月単位 AndAlso Not _Is日割り単価_未設定 AndAlso 0 <> Null2Int(日割り単価) AndAlso 0 < Null2Int(居住日数) AndAlso 0 < 個数 Then
                    Return Null2Int(日割り単価) * 居住日数
                End If
            End If
            Return Null2Int(単価) * 個数
        End Get
    End Property

    ''' <summary>
    ''' Sums _金額 over the list, so each item may trigger its own master lookup; an empty list gives
    ''' 0.
    ''' </summary>
    Public Shared Function Calc合計金額(ByVal iList As List(Of cデータ_居住利用)) As Integer
        Dim int合計 As Integer = 0
        For Each o As cデータ_居住利用 In iList
            int合計 += o._金額
        Next
        Return int合計
    End Function
#End Region

    '   ■ 外部参照
    Public Shared ReadOnly Property _TBL名() As String
        Get
            Return "T_実績管理_居住サービス割当"
        End Get
    End Property

    ''' <summary>
    ''' A row without a day (日付 null by isNullInt) is dated on the first of its month.
    ''' </summary>
    Public ReadOnly Property _対象年月日() As Date
        Get
            If isNullInt(日付) Then
                Return fc.d日付関係.西暦YM_Int2Date日指定(対象年月, 1)
            End If
            Return fc.d日付関係.西暦YM_Int2Date日指定(対象年月, 日付)
        End Get
    End Property


    '   ■ オーバーライド
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Overloads Function ToString() As String
        Dim str_result As String = ""
        str_result = 氏名 & "(" & FK_利用者 & ")"
        If isNullInt(日付) Then
            str_result &= " " & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(対象年月))
        Else
            str_result &= " " & fc.d日付関係.和暦YMD(fc.d日付関係.西暦YM_Int2Date日指定(対象年月, 日付))
        End If

        str_result &= " " & 課金コード & " " & 課金名称
        str_result &= " <" & _p課金単位.ToString & "> (" & _p料金計算単位.ToString & ")"

        ' Monthly rows show the daily price and day count when a daily price is set, else 単価
        ' alone. Other rows show count × price = total.
        If _p課金単位 = cデータ_居住利用.en課金単位.月単位 Then
            str_result &= " " & IIf(isNullInt(日割り単価), "\" & Format(単価, "#,##0"), "\" & Format(日割り単価, "#,##0") & " 日割日数:" & _
                    IIf(isNullInt(居住日数), "NULL", 居住日数))
        Else
            str_result &= " " & 個数 & "* \" & Format(単価, "#,##0") & " = " & Format(個数 * 単価, "#,##0")
        End If

        Return str_result
    End Function

    '   ■ コンストラクタ
    Public Sub New()
        Me.New(Nothing, _TBL名)
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, _TBL名)
    End Sub

    ' ロード
    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        課金コード = adoObj.GetString("課金コード")
        ' Master data is loaded from the charge code before the base load fills the other fields.
        ' The price it computes is therefore held in int単価 and put back after the base load,
        ' replacing the stored 単価 for fixed-price rows.
        If Not "" = 課金コード Then load有料サービス情報()


        Dim bResult As Boolean

        Dim int単価 As Integer = 単価
        bResult = MyBase.LoadData_Ado(adoObj)
        If Me._p料金計算単位 = en料金計算単位.固定 Then
            単価 = int単価
        End If

        Return bResult
    End Function

    ' セーブ
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, Optional ByVal isNew As Boolean = False) As Boolean
        If isNew Then
            'save時の更新キー更新はメソッド内で行われているため
            'ここでは不要
        End If

        ' Saving and deleting defer entirely to the base class and return False as soon as it
        ' fails.
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False

        Return True
    End Function

    ' デリート
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If MyBase.DeleteData_Ado(adoObj) = False Then Return False

        Return True
    End Function

    ' クローン
    Private Shared mPublicFieldList() As Reflection.FieldInfo = {}
    ''' <summary>
    ''' The public field list is read by reflection once and cached in a shared array; an empty
    ''' array means it has not been read yet.
    ''' </summary>
    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then mPublicFieldList = New cデータ_居住利用().GetType.GetFields
            Return mPublicFieldList

        End Get

    End Property
    ''' <summary>
    ''' Copies every public field value by reflection, plus 更新キー. Private caches are not copied and
    ''' are left as they were on the target.
    ''' </summary>
    Public Sub Clone(ByVal iOrgデータ As cデータ_居住利用)

        For Each oFIELD As System.Reflection.FieldInfo In MyPublicFieldList
            oFIELD.SetValue(Me, oFIELD.GetValue(iOrgデータ))
        Next
        更新キー = iOrgデータ.更新キー

    End Sub

    '一覧再表示用
    '最後の更新以降に更新があったか
    Private mIs更新あり As Boolean
    Public Property Is更新あり() As Boolean
        Get
            Return mIs更新あり
        End Get
        Set(ByVal value As Boolean)
            mIs更新あり = value
        End Set
    End Property
    Public Shared CashList_居住利用一覧用リスト As cCashList
    ''' <summary>
    ''' Replaces the shared list with every row of the given month, each loaded into a fresh object.
    ''' Reset更新あり walks this list, so it must be built first.
    ''' </summary>
    Public Shared Sub CreateCashList_居住利用一覧用リスト(ByVal i対象年月 As Integer)
        CashList_居住利用一覧用リスト = New cCashList

        ' The month is written as a quoted string in the filter, e.g. 202404 becomes [対象年月] =
        ' '202404'.
        Dim str_Where As String = String.Format("[対象年月] = '{0}'", i対象年月)
        For Each o As cAdo In New SelectAll(_TBL名, str_Where, "", fc.AdoObj_Seq)
            Dim obj As New c一覧表示用データ
            obj.mData = New cデータ_居住利用
            obj.mData.LoadData_Ado(o)

            CashList_居住利用一覧用リスト.Add(obj, False)
        Next
    End Sub

    Public Shared Sub Reset更新あり()
        For Each o As cCashData In CashList_居住利用一覧用リスト.Sort_フリガナ(cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象)
            ' Clears the update flag on every listed row, whatever the service kind.
            DirectCast(o.mData, cデータ_居住利用).Is更新あり = Not True
        Next
    End Sub

    Private mサービス種類 As String = ""
    ''' <summary>前月複写ボタン表示用のサービス種類</summary>
    Public ReadOnly Property _サービス種類() As String
        Get
            Call load有料サービス情報()
            Return mサービス種類
        End Get
    End Property
    ''' <summary>
    ''' Wraps a row for the shared cache list. Its key joins user, date and charge code, so one
    ''' user's rows for the same charge on the same date share a key.
    ''' </summary>
    Public Class c一覧表示用データ
        Inherits cCashData

        Public Overrides ReadOnly Property Key() As String
            Get
                If mData Is Nothing Then Return ""
                Dim o As cデータ_居住利用 = mData
                Return o.FK_利用者 & "_" & fc.d日付関係.西暦YMD(o._対象年月日) & "_" & o.課金コード
            End Get
        End Property
        Public Overrides ReadOnly Property SortKey_フリガナ() As String
            Get
                If mData Is Nothing Then Return ""
                Dim o As cデータ_居住利用 = mData
                Return o.SortKey_フリガナ
            End Get
        End Property
        Public Overrides ReadOnly Property SortKey_固有() As String
            Get
                Return ""
            End Get
        End Property

        ''' <summary>月末の居室状態を優先し、月中に入っていない場合は月初を取得したデータ</summary>
        Public Property 部屋情報_月末優先 As cデータ_利用者_スケジュール情報.cスケジュール情報
        Public Property Is入所 As Boolean
        Public Property Is短期 As Boolean

    End Class
    ''' <summary>記録名称採用</summary>
    Public Function make課金記録表示用_記録名称(ByVal arg記録名称 As String) As String
        ' Takes the part after the first dot and, if that splits into exactly two tab-separated
        ' parts, returns the second. "1.a<TAB>b" gives "b", "1.a" gives "a", and a name without a
        ' dot comes back whole.
        Dim aryStr As String() = Split(arg記録名称, ".")
        If aryStr.Length = 1 Then
            Return aryStr(0)
        End If

        Dim tmp As String = aryStr(1)
        Dim aryStr2 As String() = Split(tmp, vbTab)
        If aryStr2.Length = 2 Then
            Return aryStr2(1)
        End If

        Return tmp
    End Function

    ''' <summary>
    ''' True only when 設定画面ID is exactly "5"; Is日単位_随時_食事課金データ does the same for "6".
    ''' </summary>
    Public Function IsPosData() As Boolean
        If 設定画面ID = "5" Then Return True
        Return False
    End Function

    Public Function Is日単位_随時_食事課金データ() As Boolean
        If 設定画面ID = "6" Then Return True
        Return False
    End Function
End Class
''' <summary>入所の計算は日割り計算となる点だけ、特殊処理</summary>
Public Class cデータ_月別利用者毎一覧

    ''' <summary>
    ''' One user's line in the monthly list: name, room and display number, rent total and flags,
    ''' with the user's charge rows in 個別リスト.
    ''' </summary>
    Public Class 取得データリスト
        Public 氏名カナ As String = ""
        '_carの連番をcontrolにコピー
        Public 表示用連番 As Integer
        Public 居室情報 As String = ""
        Public 名前 As String = ""

        Public 居住利用_家賃 As Integer = 0
        Public Is家賃有 As Boolean = False
        Public Is予防 As Boolean = False
        Private mIs短期 As Boolean = False
        Private mIs入所 As Boolean = False
        Public 個別リスト As New List(Of cデータ_月別利用者毎一覧.個別データ)
        ''' <summary>月内に短期があるか</summary>
        Public Property Is短期_月に少なくとも1つ As Boolean
            Get
                Return mIs短期
            End Get
            Set(ByVal value As Boolean)
                mIs短期 = value
            End Set
        End Property
        ''' <summary>月内に入所があるか</summary>
        Public Property Is入所_月に少なくとも1つ As Boolean
            Get
                Return mIs入所
            End Get
            Set(ByVal value As Boolean)
                mIs入所 = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Pairs one row with its key, charge unit and per-date short-stay and admission flags.
    ''' Everything except the two flags is fixed at construction.
    ''' </summary>
    Public Class 個別データ
        Private mData As cデータ_居住利用
        Public ReadOnly Property Data() As cデータ_居住利用
            Get
                Return mData
            End Get
        End Property

        Private mPK_KEY As String
        Public ReadOnly Property PK_KEY() As String
            Get
                Return mPK_KEY
            End Get
        End Property
        Private m課金単位 As cデータ_登録_有料サービス.en課金単位
        Public ReadOnly Property 課金単位() As cデータ_登録_有料サービス.en課金単位
            Get
                Return m課金単位
            End Get
        End Property

        Private mIs短期 As Boolean = False
        Private mIs入所 As Boolean = False
        ''' <summary>それが入っていることを表す</summary>
        Public Property Is短期_日付単位 As Boolean
            Get
                Return mIs短期
            End Get
            Set(ByVal value As Boolean)
                mIs短期 = value
            End Set
        End Property
        ''' <summary>それが入っていることを表す</summary>
        Public Property Is入所_日付単位 As Boolean
            Get
                Return mIs入所
            End Get
            Set(ByVal value As Boolean)
                mIs入所 = value
            End Set
        End Property

        Public Sub New(ByVal _Data As cデータ_居住利用, ByVal _PK_KEY As String, ByVal _Is短期 As Boolean, ByVal _Is入所 As Boolean, ByVal _課金単位 As cデータ_登録_有料サービス.en課金単位)
            mData = _Data
            mPK_KEY = _PK_KEY
            mIs短期 = _Is短期
            mIs入所 = _Is入所
            m課金単位 = _課金単位
        End Sub
    End Class
End Class
