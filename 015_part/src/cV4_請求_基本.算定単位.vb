' Extends the monthly provision-slip record class with billing-row behaviour: constructors that
' build a billing row from a monthly record, flags read back from stored settings, and two
' comparisons used when merging rows. Most constructors end in setInit, which stores office
' details, derives the unit price from service kind and area, writes the add-on flags as coded
' text, and finds the first planned and actual service day. The Is properties read those coded
' texts back, so they rely on the "2." prefix that setInit writes for the on case. Constructors
' given a service or option code take unit counts from the service code master for the target
' month.
Option Strict Off
Option Explicit On

Imports FCLib


Partial Public Class cV4_請求_基本
    Inherits cV4_提供票_月間DB_データ

    '　　請求関連の内部変数、プロパティをここに追加していく。

    Public Function 算定単位() As en.スケジュール_算定単位
        ' No code master in the project holds the unit; terminal care and the month-billed kinds are per month.
        If Isターミナルケア加算 OrElse Is請求_月単位_サービス Then Return en.スケジュール_算定単位.一月につき
        ' Every case not matched above is billed per visit or per day.
        Return en.スケジュール_算定単位.一回または一日につき
    End Function

    Public ReadOnly Property Is30日超スケジュール As Boolean
        Get
            ' InStr is 1-based and returns 0 when the text is absent, so a name without "30日超"
            ' gives False.
            Return 0 < InStr(Me.サービスコード名称, "30日超")
        End Get
    End Property


    Public ReadOnly Property Is中山間地域_事業所加算 As Boolean
        Get
            ' True when fc.ToInt yields 2 for the stored text, which matches the "2.該当" that
            ' setInit writes when the office flag is on.
            Return 2 = fc.ToInt(Me.対象_XX_中山間地域事業所, False)
        End Get
    End Property

    Public ReadOnly Property Is中山間地域_利用者加算 As Boolean
        Get
            Return 2 = fc.ToInt(Me.対象_XX_中山間地域利用者, False)
        End Get
    End Property

    Public ReadOnly Property Is若年性認知症利用者受入加算 As Boolean
        Get
            Return 2 = fc.ToInt(Me.対象_XX_若年性認知症利用者受入加算, False)
        End Get
    End Property
    ''' <summary>
    ''' Only the plan value selects the planned count; any other value returns the actual count.
    ''' </summary>
    Public Function 請求回数(ByVal iプランまたは実績 As FCLib.en.プランまたは実績) As Integer
        If iプランまたは実績 = FCLib.en.プランまたは実績.プラン Then Return 予定_請求回数 Else Return 実績_請求回数
    End Function

    ''' <summary>
    ''' A rate above zero switches to the discounted units; a rate of zero or below keeps the plain
    ''' service units.
    ''' </summary>
    Public ReadOnly Property 割引考慮後のサービス単位数() As Integer
        Get
            If 0 < Me.事業所_割引率 Then
                Return 割引後単位数
            Else
                Return サービス単位数
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns the service code unchanged.
    ''' </summary>
    Public ReadOnly Property 保険外コード() As String
        Get
            Return Me.サービスコード
        End Get
    End Property

    Public Shared Function Getオプション行リスト(ByVal i親_行番号 As Integer) As System.Collections.Generic.List(Of cV4_請求_基本)
        Return Nothing
    End Function


    Public Sub New(ByVal i更新キー As String, _
                   ByVal iFK_メイン As String, _
                   ByVal iFK_利用者 As String, _
                   ByVal i対象年月 As Integer, _
                   ByVal iFK_事業所 As String, _
                   ByVal i事業所番号 As String, _
                   ByVal i地域区分 As String, _
                   ByVal i事業区分 As String, _
                   ByVal i提供票用_事業所名 As String, _
                   ByVal iサービス種類用_事業所名 As String, _
                   ByVal i国保連請求用_事業所名 As String, _
                   ByVal i国保連請求用_事業所郵便番号 As String, _
                   ByVal i国保連請求用_事業所住所 As String, _
                   ByVal i国保連請求用_事業所電話番号 As String, _
                   ByVal i国保連請求用_事業所FAX番号 As String, _
                   ByVal i事業所_割引率 As Double, _
                   ByVal i減算指定 As String, _
                   ByVal iIs特地加算事業所 As Boolean, _
                   ByVal iIs中山間地域事業所 As Boolean, _
                   ByVal iIs中山間地域利用者 As Boolean, _
                   ByVal iサービス提供体制強化加算 As String, _
                   ByVal iIs若年性認知症受入加算 As Boolean, _
                   ByVal i種類23or26_施設区分 As String, _
                   ByVal iサービス種類 As String)

        ' All values pass straight to setInit, so this constructor and the one taking a monthly
        ' record share one set of rules.
        Call setInit(i更新キー, iFK_メイン, iFK_利用者, i対象年月, iFK_事業所, _
                     i事業所番号, i地域区分, i事業区分, i提供票用_事業所名, _
                     iサービス種類用_事業所名, i国保連請求用_事業所名, _
                     i国保連請求用_事業所郵便番号, i国保連請求用_事業所住所, i国保連請求用_事業所電話番号, i国保連請求用_事業所FAX番号, _
                     i事業所_割引率, i減算指定, iIs特地加算事業所, iIs中山間地域事業所, iIs中山間地域利用者, iサービス提供体制強化加算, iIs若年性認知症受入加算, _
                     i種類23or26_施設区分, iサービス種類)
    End Sub


    Private Sub setInit(ByVal i更新キー As String, _
                   ByVal iFK_メイン As String, _
                   ByVal iFK_利用者 As String, _
                   ByVal i対象年月 As Integer, _
                   ByVal iFK_事業所 As String, _
                   ByVal i事業所番号 As String, _
                   ByVal i地域区分 As String, _
                   ByVal i事業区分 As String, _
                   ByVal i提供票用_事業所名 As String, _
                   ByVal iサービス種類用_事業所名 As String, _
                   ByVal i国保連請求用_事業所名 As String, _
                   ByVal i国保連請求用_事業所郵便番号 As String, _
                   ByVal i国保連請求用_事業所住所 As String, _
                   ByVal i国保連請求用_事業所電話番号 As String, _
                   ByVal i国保連請求用_事業所FAX番号 As String, _
                   ByVal i事業所_割引率 As Double, _
                   ByVal i減算指定 As String, _
                   ByVal iIs特地加算事業所 As Boolean, _
                   ByVal iIs中山間地域事業所 As Boolean, _
                   ByVal iIs中山間地域利用者 As Boolean, _
                   ByVal iサービス提供体制強化加算 As String, _
                   ByVal iIs若年性認知症受入加算 As Boolean, _
                   ByVal i種類23or26_施設区分 As String, _
                   ByVal iサービス種類 As String)

        Me.更新キー = i更新キー
        Me.FK_メイン = iFK_メイン
        Me.FK_利用者 = iFK_利用者
        Me.対象年月 = i対象年月
        Me.FK_事業所 = iFK_事業所
        Me.事業所番号 = i事業所番号
        Me.地域区分 = i地域区分
        ' Uses the area category assigned on the line above, so 地域区分 must be set before this call.
        Me.単位数単価 = Me.Get単位数単価(iサービス種類, Me.地域区分)
        Me.事業区分 = i事業区分
        Me.種類23or26_施設区分 = i種類23or26_施設区分
        Me.提供票用_事業所名 = i提供票用_事業所名
        Me.サービス種類用_事業所名 = iサービス種類用_事業所名
        Me.国保連請求用_事業所名 = i国保連請求用_事業所名
        Me.国保連請求用_事業所郵便番号 = i国保連請求用_事業所郵便番号
        Me.国保連請求用_事業所住所 = i国保連請求用_事業所住所
        Me.国保連請求用_事業所電話番号 = i国保連請求用_事業所電話番号
        Me.国保連請求用_事業所FAX番号 = i国保連請求用_事業所FAX番号
        ' The assertion runs after the service kind has already been used for the unit price.
        fc._Assert(iサービス種類 <> "", "請求：サービス種類(未設定)")
        Me.事業所_割引率 = i事業所_割引率
        Me.Is特地加算事業所 = iIs特地加算事業所

        Me.対象_XX_サービス提供体制強化 = iサービス提供体制強化加算
        ' Booleans become coded texts here; the Is properties later test the leading 2.
        Me.対象_XX_中山間地域事業所 = IIf(iIs中山間地域事業所, "2.該当", "1.非該当")
        Me.対象_XX_中山間地域利用者 = IIf(iIs中山間地域利用者, "2.該当", "1.非該当")
        Me.対象_XX_若年性認知症利用者受入加算 = IIf(iIs若年性認知症受入加算, "2.あり", "1.なし")
        Me.対象_XX_減算指定 = i減算指定
        Me.サービス種類 = iサービス種類

        ' Scans days 1 to 31 and keeps the first day whose date is above zero, e.g. plan dates on
        ' days 3 and 10 give 3; with none found it stays 0, and a value already non-zero before
        ' the call is left as is.
        For i As Integer = 1 To 31
            If (0 = 予定_サービスした最初の日付) AndAlso (0 < Me.Get日付(FCLib.en.プランまたは実績.プラン, i, "")) Then 予定_サービスした最初の日付 = i
            If (0 = 実績_サービスした最初の日付) AndAlso (0 < Me.Get日付(FCLib.en.プランまたは実績.実績, i, "")) Then 実績_サービスした最初の日付 = i
        Next

    End Sub

#Region ""

    Public Sub New(ByVal i提供票_月間DB_データ As cV4_提供票_月間DB_データ)
        ' A Nothing argument returns a default instance with neither Clone nor setInit applied.
        If i提供票_月間DB_データ Is Nothing Then Exit Sub
        Me.Clone(i提供票_月間DB_データ)

        ' The office cache is looked up with the FK_事業所 that Clone has just filled, so Clone must
        ' run first.
        Dim iCashJigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Me.FK_事業所)
        Dim i短期系_施設区分 As String = ""

        ' Only service kinds 23 and 26 get a short-term facility category; every other kind passes
        ' an empty string.
        If (23 = intサービス種類) Then
            i短期系_施設区分 = iCashJigyosyo.詳細_短期医療_施設区分

        ElseIf (26 = intサービス種類) Then
            i短期系_施設区分 = iCashJigyosyo.詳細_介護予防短期医療_施設区分

        End If

        ' Fixed arguments mean no reduction designation, neither mountain-area flag, "1.なし" for
        ' service strengthening and no young-onset dementia add-on, so those Is properties are
        ' False for rows built this way. The address joins prefecture, city and both other parts
        ' with no separator.
        Call Me.setInit(i提供票_月間DB_データ.更新キー, _
                   Me.FK_メイン, _
                   Me.FK_利用者, _
                   Me.対象年月, _
                   Me.FK_事業所, _
                   iCashJigyosyo.事業所番号, _
                   iCashJigyosyo.地域区分, _
                   iCashJigyosyo.事業区分, _
                   iCashJigyosyo.GetMeisyoByService(), _
                   iCashJigyosyo.GetKobetuMeisyo(Me.strサービス種類), _
                   iCashJigyosyo.名称, _
                   iCashJigyosyo.住所_郵便番号, _
                   iCashJigyosyo.住所_都道府県 & iCashJigyosyo.住所_市区町村 & iCashJigyosyo.住所_その他 & iCashJigyosyo.住所_その他2, _
                   iCashJigyosyo.TEL, _
                   iCashJigyosyo.FAX, _
                   iCashJigyosyo.GetKobetuWaribiki(Me.strサービス種類), _
                   "", _
                   iCashJigyosyo.GetKobetuTokutiKasan(Me.strサービス種類), _
                   False, _
                   False, _
                   "1.なし", _
                   False, _
                   i短期系_施設区分, _
                   i提供票_月間DB_データ.サービス種類)

    End Sub

    ''' <summary>
    ''' Builds the base row, then takes units from the master keyed by service kind plus code, e.g.
    ''' kind 11 and code 1234 form 111234, for the first day of the target month; the master name is
    ''' read but the caller's name is kept.
    ''' </summary>
    Public Sub New(ByVal i提供票_月間DB_データ As cV4_提供票_月間DB_データ, _
                   ByVal iサービスコード As String, _
                   ByVal iサービスコード名称 As String, _
                   ByVal id As String)
        Call Me.New(i提供票_月間DB_データ)
        Me.サービスコード = iサービスコード
        Me.サービスコード名称 = iサービスコード名称
        Dim iM_名称 As String = ""
        Dim iM_単位 As Integer = 0
        ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(fc.d日付関係.西暦YM_Int2Date月初(Me.対象年月), Me.strサービス種類 & iサービスコード, iM_名称, iM_単位)
        Me.サービス単位数 = iM_単位

    End Sub

    ''' <summary>
    ''' Unlike the constructor above, both the name and the units come from the master.
    ''' </summary>
    Public Sub New(ByVal i提供票_月間DB_データ As cV4_提供票_月間DB_データ, _
                   ByVal iオプションコード As String)
        Call Me.New(i提供票_月間DB_データ)
        Me.サービスコード = iオプションコード
        Dim iM_名称 As String = ""
        Dim iM_単位 As Integer = 0
        ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(fc.d日付関係.西暦YM_Int2Date月初(Me.対象年月), Me.strサービス種類 & iオプションコード, iM_名称, iM_単位)
        Me.サービスコード名称 = iM_名称
        Me.サービス単位数 = iM_単位

    End Sub

    ''' <summary>
    ''' Being private, this stops outside code from creating an instance without arguments.
    ''' </summary>
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Assigns the given office values directly without setInit, so the unit price, coded flags and
    ''' first-service days are not recomputed here.
    ''' </summary>
    Public Sub New(ByVal i提供票_月間DB_データ As cV4_提供票_月間DB_データ, _
                   ByVal i事業所番号 As String, _
                   ByVal i地域区分 As String, _
                   ByVal i事業区分 As String, _
                   ByVal i提供票用_事業所名 As String, _
                   ByVal iサービス種類用_事業所名 As String, _
                   ByVal i国保連請求用_事業所名 As String, _
                   ByVal i国保連請求用_事業所郵便番号 As String, _
                   ByVal i国保連請求用_事業所住所 As String, _
                   ByVal i国保連請求用_事業所電話番号 As String, _
                   ByVal i国保連請求用_事業所FAX番号 As String, _
                   ByVal i事業所_割引率 As Double, _
                   ByVal iIs特地加算事業所 As Boolean, _
                   ByVal i種類23or26_施設区分 As String)

        Me.Clone(i提供票_月間DB_データ)
        Me.更新キー = i提供票_月間DB_データ.更新キー
        Me.事業所番号 = i事業所番号
        Me.地域区分 = i地域区分
        Me.事業区分 = i事業区分
        Me.提供票用_事業所名 = i提供票用_事業所名
        Me.サービス種類用_事業所名 = iサービス種類用_事業所名
        Me.国保連請求用_事業所名 = i国保連請求用_事業所名
        Me.国保連請求用_事業所郵便番号 = i国保連請求用_事業所郵便番号
        Me.国保連請求用_事業所住所 = i国保連請求用_事業所住所
        Me.国保連請求用_事業所電話番号 = i国保連請求用_事業所電話番号
        Me.国保連請求用_事業所FAX番号 = i国保連請求用_事業所FAX番号
        Me.事業所_割引率 = i事業所_割引率
        Me.Is特地加算事業所 = iIs特地加算事業所
        Me.種類23or26_施設区分 = i種類23or26_施設区分

    End Sub

#End Region


    ''' <summary>
    ''' Returns a new list holding the same items in the same order; the ByRef list is not
    ''' reassigned.
    ''' </summary>
    Public Shared Function Adj公費リスト(ByVal iサービス種類 As Object, ByRef i公費リスト As List(Of 施設版.c請求_公費情報)) As List(Of c請求_公費情報)

        Dim a成功リスト As New List(Of c請求_公費情報)

        For Each i公費情報 As c請求_公費情報 In i公費リスト
            Dim i新公費情報 As c請求_公費情報 = i公費情報
            a成功リスト.Add(i新公費情報)
        Next

        Return a成功リスト
    End Function


    Public Overridable Function Equals_提供票(ByRef iTargetInstance As cV4_請求_基本) As Boolean
        ' 等価性の定義が複雑なので、カスタムメソッド。利便性を求めてEqualsはself同士での等価性定義とする。
        ' サービス区分だけが異なる事業所間の等価性を並列処理し成功リストへマージする際に使用

        If (strサービス種類 <> iTargetInstance.strサービス種類) Then Return False
        If (FK_事業所 <> iTargetInstance.FK_事業所) Then Return False
        ' Welfare-equipment rows never match in this overload, even with the same key, unlike the
        ' overload taking a monthly record.
        If (Is福祉用具) Then
            Return False
        End If

        ' Period schedules compare only the over-30-days flag; other rows must match start and end
        ' times.
        If (Is期間あり_スケジュール) Then
            If (Is加減算M_短期系_30日超え <> iTargetInstance.Is加減算M_短期系_30日超え) Then Return False

        Else
            If (開始時間 <> iTargetInstance.開始時間) Then Return False
            If (終了時間 <> iTargetInstance.終了時間) Then Return False
        End If

        ' After the schedule checks, the service code and the start of the prorated period must
        ' both match.
        If (サービスコード <> iTargetInstance.サービスコード) Then Return False
        If (対象_月単位_日割期間_開始 <> iTargetInstance.対象_月単位_日割期間_開始) Then Return False

        Return True

    End Function
    Public Function Equals_提供票(ByVal i提供票_月間 As cV4_提供票_月間DB_データ) As Boolean
        With Me

            If (.strサービス種類 <> i提供票_月間.strサービス種類) Then Return False
            If (.FK_事業所 <> i提供票_月間.FK_事業所) Then Return False

            If (.Is福祉用具) Then
                ' Welfare-equipment rows match only by update key and skip every later check.
                If (.更新キー = i提供票_月間.更新キー) Then Return True

                Return False
            End If

            If (.Is期間あり_スケジュール) Then
                ' Unlike the other overload, this one also requires the other record to be a
                ' period schedule.
                If (Not i提供票_月間.Is期間あり_スケジュール) Then Return False
                If (.Is加減算M_短期系_30日超え <> i提供票_月間.Is加減算M_短期系_30日超え) Then Return False

            Else
                If (.開始時間 <> i提供票_月間.開始時間) Then Return False
                If (.終了時間 <> i提供票_月間.終了時間) Then Return False
            End If

            If (.サービスコード <> i提供票_月間.サービスコード) Then Return False
            If (.対象_月単位_日割期間_開始 <> i提供票_月間.対象_月単位_日割期間_開始) Then Return False

            ' Rows outside insurance must also match time-designation category and unit price.
            If (.Is保険外サービス) Then
                If (.対象99_時間指定区分 <> i提供票_月間.対象99_時間指定区分) Then Return False
                If (.対象99_単価 <> i提供票_月間.対象99_単価) Then Return False
            End If

            Return True

        End With
    End Function
End Class
