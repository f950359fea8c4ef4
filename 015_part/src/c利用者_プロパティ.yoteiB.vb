Option Strict Off
Imports FCLib

''' <summary>
''' The resident's month: the constructor loads the month's caches and builds one c利用者_一日単位の情報 a day from
''' the room bookings, insurance cards, reduction certificates and outings, and the month's provision rows
''' expanded from them (with and without the records); the room expansion's offices and add-on codes; the
''' 居住 services of the room bookings.
''' </summary>
Partial Public Class c利用者_プロパティ

    Public Sub New(ByVal i予定または実績 As FCLib.en.プランまたは実績, ByVal is月間個人予定画面などで提供票データの読込みをしない As Boolean,
                   ByVal is常に初期データ読込みを行う As Boolean, ByVal iFK_利用者 As String, ByVal i対象年月YYYYMM_Int As Integer)
        対象年月YYYYMM_Int = i対象年月YYYYMM_Int
        _利用者キャッシュ = mCashManager.Get利用者情報(iFK_利用者)
        ' Outings and oral-intake records are read from one month before this date.
        制度改正による適用開始日 = fc.d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int)
        s_データ読込み_対象年月切替り時のみ(i予定または実績, is月間個人予定画面などで提供票データの読込みをしない, is常に初期データ読込みを行う, i対象年月YYYYMM_Int, iFK_利用者)
        s_Make日々の情報()
        DB提供票_記録から反映後_リスト = f_Make提供票_月展開_記録反映後()
    End Sub

    ''' <summary>Forgets the loaded month and the charges of the 第n段階 found in it.</summary>
    Private Shared Sub s_利用者_プロパティ_データ初期化()
        mデータ読込みチェック用_対象年月YYYYMM_Int = 0
        m第n段階_食事_一日分 = Nothing : m第n段階_食事_朝食 = Nothing : m第n段階_食事_amおやつ = Nothing
        m第n段階_食事_昼食 = Nothing : m第n段階_食事_pmおやつ = Nothing : m第n段階_食事_夕食 = Nothing
        m第n段階_居住_従来型個室 = Nothing : m第n段階_居住_多床室 = Nothing
        m第n段階_居住_ユニット型個室 = Nothing : m第n段階_居住_ユニット型準個室 = Nothing
    End Sub

    ''' <summary>
    ''' Days 0 to 31 (0 and the days after the month end stay empty). A day takes the booking that covers it,
    ''' a confirmed one before an unconfirmed one, and the add-ons set on that booking.
    ''' </summary>
    Private Sub s_Make日々の情報()
        Dim i月末 As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月末(対象年月YYYYMM_Int))
        ReDim mArr日々の情報(31)
        For i As Integer = 0 To 31
            Dim a As New c利用者_一日単位の情報
            mArr日々の情報(i) = a
            If i < 1 OrElse i月末 < i Then Continue For
            Dim d As Date = fc.d日付関係.西暦YM_Int2Date日指定(対象年月YYYYMM_Int, i)
            a._対象年月YYYYMM_Int = 対象年月YYYYMM_Int
            a._対象日付 = CInt(d.ToString("yyyyMMdd"))
            a._利用者情報キャッシュ = _利用者キャッシュ
            a._被保険者証キャッシュ = _利用者キャッシュ.GetHokensyoInf(d, True, "")
            a._減額認定証_食費_居住費_入所 = m減額認定証キャッシュ_対象利用者に限定_リスト.FirstOrDefault(Function(x) x.有効期間_開始.Date <= d AndAlso d <= x.有効期間_終了.Date)
            a._減額認定証_食費_居住費_短期 = a._減額認定証_食費_居住費_入所
            a._記録_外泊情報 = m外出外泊キャッシュ_対象利用者に限定_リスト.FirstOrDefault(Function(x) x.開始日時.Date <= d AndAlso d <= x.終了日時.Date)
            a._部屋予約情報 = m部屋予約情報キャッシュ_対象利用者に限定_リスト.Where(Function(x) x.開始日.Date <= d AndAlso d <= x.終了日.Date).OrderByDescending(Function(x) x.予約確定フラグ).FirstOrDefault()
            If a._部屋予約情報 Is Nothing Then Continue For
            a._部屋マスター = mCashManager.Get部屋情報(a._部屋予約情報.FK_部屋コード)
            a._p居住の種類 = CType(fc.ToInt(f_convert居住の種類(a._部屋予約情報.ベッドの種類), False), enum居住の種類)
            a._p多床室の摘要理由 = CType(fc.ToInt(a._部屋予約情報.多床室摘要理由, False), enum多床室の摘要理由)
            a.s_Set加減算From部屋予約()
        Next
    End Sub

    ''' <summary>A resident of the specified facility whose care level on the month's first day is 自立 gets no schedule.</summary>
    Public ReadOnly Property _pIs特定施設_自立の利用者 As Boolean
        Get
            Return m認証.Is認証_生活介護版_特定施設 AndAlso 0 < InStr(mArr日々の情報(1)._被保険者証キャッシュ.Yokaigodo, "自立")
        End Get
    End Property

    ''' <summary>The own office of the first short-stay kind registered (specified facility, GH, 特養, 老健, 医療院).</summary>
    Private ReadOnly Property m事業所キャッシュ_短期 As cCashJigyosyo
        Get
            Return f_Get自社事業所(If(36 = fc_.特定施設版_サービス種類, "28", "27"), "38", "21", "22", "2A")
        End Get
    End Property

    ''' <summary>The own office of the first admission kind registered.</summary>
    Private ReadOnly Property m事業所キャッシュ_入所 As cCashJigyosyo
        Get
            Return f_Get自社事業所(CStr(fc_.特定施設版_サービス種類), "32", If(PropIni.IsDebug_小規模特養_認証済み, "54", "51"), "52", "55")
        End Get
    End Property

    Private Shared Function f_Get自社事業所(ByVal ParamArray iサービス種類() As String) As cCashJigyosyo
        For Each s As String In iサービス種類
            Dim fk As String = mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(s)
            If "" <> fk Then Return mCashManager.Get_サービス事業所情報_PK_Key(fk)
        Next
        Return mCashManager.Get_サービス事業所情報_PK_Key("")
    End Function

    ''' <summary>The codes of the add-ons the day has on for service kind iサービス種類.</summary>
    Private Function f_Makeサービスコード_リストBy当日の加減算プロパティ(ByVal i1日 As c利用者_一日単位の情報, ByVal iサービス種類 As String) As List(Of String)
        Return i1日.f_Make加算サービスコード_リスト(iサービス種類, 対象年月YYYYMM_Int)
    End Function

    ''' <summary>The oral-care set-up add-on once a month, on the first used day of the admission rows, when a day has it.</summary>
    Private Sub s_Set口腔衛生管理体制加算_月初1回のみ算定(ByVal i予定または実績 As en.プランまたは実績, ByVal io提供票リスト As List(Of cV4_提供票_月間DB_データ))
        set入所系月単位算定加算_月初のみ(i予定または実績, io提供票リスト, mArr日々の情報.Any(Function(x) x._p加減算_福小保院〇_体制みなし_口腔衛生管理体制加算), AddressOf 請求Utility.get口腔衛生管理体制加算コードFromサービス種類)
    End Sub

    ''' <summary>
    ''' One 居住 row a day and item of the day's confirmed booking (items "課金コード^個数^日額"), none on a day
    ''' of 外泊時費用.
    ''' </summary>
    Public Function f_Make居住サービス_部屋情報から() As List(Of cデータ_居住利用)
        Dim R As New List(Of cデータ_居住利用)
        For i As Integer = 1 To fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月末(対象年月YYYYMM_Int))
            Dim a As c利用者_一日単位の情報 = mArr日々の情報(i)
            If a._部屋予約情報 Is Nothing OrElse Not a._部屋予約情報.予約確定フラグ OrElse a._p加減算_福小保院〇_外泊時費用 Then Continue For
            For Each s As String In a._部屋予約情報.f_Make居住サービスあり_リスト()
                Dim ss() As String = Split(s, cデータ_予約情報._項目セパレート文字)
                ReDim Preserve ss(2)
                Dim o有料 As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Find(ss(0))
                R.Add(New cデータ_居住利用 With {.課金単位 = "2", .対象年月 = 対象年月YYYYMM_Int, .日付 = i, .FK_利用者 = _利用者キャッシュ.PK_Key,
                      .氏名 = _利用者キャッシュ.simei, .課金コード = ss(0), .課金名称 = o有料.課金名称, .料金計算単位 = "2",
                      .設定画面ID = en.居住サービス_設定画面ID.日単位_利用者, .記録日時 = Now, .個数 = fc.ToInt(ss(1), False), .単価 = fc.ToInt(ss(2), False)})
            Next
        Next
        Return R
    End Function

    ''' <summary>
    ''' One 居住 row a day and meal (朝食, 昼食, 夕食) with an intake record: the charge code of i食事課金 under
    ''' "meal,食事区分,主食形態,副食形態" of the resident's care information (ケア情報) made last by that day.
    ''' </summary>
    Public Function f_Make居住サービス_食事毎_展開(ByVal i食事課金 As Dictionary(Of String, String)) As List(Of cデータ_居住利用)
        Dim R As New List(Of cデータ_居住利用)
        Dim ケア情報 As New List(Of cデータ_登録_ケア情報)
        Dim ad As cAdo = fc.AdoObj_Seq
        ad.GetRs("SELECT * FROM [" & cデータ_登録_ケア情報.TBL_NAME & "] WHERE [FK_利用者] = @p0 AND [レコード削除情報] IS NULL ORDER BY [作成日]", _利用者キャッシュ.PK_Key)
        Do Until ad.EOF
            Dim c As New cデータ_登録_ケア情報
            ad.Load_1レコード(c, c.GetType.GetFields())
            If IsDate(c.作成日) Then ケア情報.Add(c)
            ad.MoveNext()
        Loop
        For i As Integer = 1 To fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月末(対象年月YYYYMM_Int))
            Dim d As Date = fc.d日付関係.西暦YM_Int2Date日指定(対象年月YYYYMM_Int, i)
            Dim k As cデータ_登録_ケア情報 = ケア情報.LastOrDefault(Function(x) CDate(x.作成日) <= d)
            If k Is Nothing Then Continue For
            For Each 食 As String In {"朝食", "昼食", "夕食"}
                If Not m食事摂取キャッシュ_対象利用者に限定_リスト.Any(Function(x) x.対象年月日.Date = d AndAlso 0 < InStr(x.食事摂取_区分, Left(食, 1))) Then Continue For
                Dim key As String = 食 & "," & CallByName(k, "FK食種_食事区分_" & 食, CallType.Get) & "," & CallByName(k, "FK食種_主食形態_" & 食, CallType.Get) & "," & CallByName(k, "FK食種_副食形態_" & 食, CallType.Get)
                Dim code As String = Nothing
                If Not i食事課金.TryGetValue(key, code) Then Continue For
                Dim o有料 As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Find(code)
                R.Add(New cデータ_居住利用 With {.課金単位 = "2", .対象年月 = 対象年月YYYYMM_Int, .日付 = i, .FK_利用者 = _利用者キャッシュ.PK_Key,
                      .氏名 = _利用者キャッシュ.simei, .課金コード = code, .課金名称 = o有料.課金名称, .料金計算単位 = "2",
                      .設定画面ID = en.居住サービス_設定画面ID.日単位_随時_食事課金, .記録日時 = Now, .個数 = 1, .単価 = o有料.金額})
            Next
        Next
        Return R
    End Function

    Partial Public Class c利用者_一日単位の情報
        ''' <summary>
        ''' The booking's 加算 items into the _p加減算_ properties: a property takes the item named as its name after
        ''' "〇_" (less "体制_" / "体制みなし_"), Booleans as set or not, others as the item's value.
        ''' </summary>
        Friend Sub s_Set加減算From部屋予約()
            For Each p As System.Reflection.PropertyInfo In GetType(c利用者_一日単位の情報).GetProperties()
                If Not p.CanWrite OrElse Not p.Name.StartsWith("_p加減算_") OrElse 0 = InStr(p.Name, "〇_") Then Continue For
                Dim name As String = Mid(p.Name, InStr(p.Name, "〇_") + 2).Replace("体制みなし_", "").Replace("体制_", "")
                If "" = _部屋予約情報.f_GetString初期値項目(cデータ_予約情報.enum項目ID.加算, name) Then name = name.Replace("リハ", "リハビリ")
                Dim v As String = _部屋予約情報.f_GetString初期値項目(cデータ_予約情報.enum項目ID.加算, name)
                If "" = v Then Continue For
                If p.PropertyType Is GetType(Boolean) Then
                    p.SetValue(Me, _部屋予約情報.f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, name), Nothing)
                ElseIf p.PropertyType Is GetType(String) Then
                    p.SetValue(Me, v, Nothing)
                End If
            Next
        End Sub

        ''' <summary>The codes, in iサービス種類's schedule class, of the add-ons of that kind the day has on (True, or 2 and up).</summary>
        Friend Function f_Make加算サービスコード_リスト(ByVal iサービス種類 As String, ByVal i対象年月 As Integer) As List(Of String)
            Dim R As New List(Of String)
            For Each p As System.Reflection.PropertyInfo In GetType(c利用者_一日単位の情報).GetProperties()
                If "0" = f_findサービス種類(p.Name, iサービス種類) Then Continue For
                Dim v As Object = p.GetValue(Me, Nothing)
                If Not If(TypeOf v Is Boolean, CBool(v), 2 <= fc.ToInt(v, False)) Then Continue For
                Dim c As String = f_get月間スケジュールCode項目値(iサービス種類, p.Name, i対象年月)
                If "" <> c AndAlso Not R.Contains(c) Then R.Add(c)
            Next
            Return R
        End Function
    End Class
End Class
