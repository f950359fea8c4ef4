' Stores one cost-reduction certificate per object and builds and queries the per-month list of
' them used in billing. Add keeps only certificates that overlap the target month, clips their
' period to that month, and keeps one entry per 制度 value, preferring the later start. It also
' resets 有効期間_開始 to the first of the month, so the lookups that test that field treat the
' certificate as valid from day one. The Shared lookups then scan the list by date, service-type
' flag and payment-method text to pick a reduced benefit rate or a type-2 certificate.
Imports FCLib

Public Class c請求_負担額減額
    Public Is該当負担額減額 As Boolean = False
    Public 制度 As String = "", 備考 As String
    Public 有効期間_開始 As Date = Nothing, 有効期間_終了 As Date = Nothing
    ''' <summary>
    ''' m期間判定用_開始日 keeps the real start for duplicate checks in Add; the in-month start and end are
    ''' the period clipped to the target month, read by Get社会福祉法人確認証.
    ''' </summary>
    Private m期間判定用_開始日, m対象年月内での開始日, m対象年月内での終了日 As Date
    Public 率 As Double = 0 '補足給付などの保険給付率
    Public 社福_食費のみ_軽減率, 社福_居住費のみ_軽減率 As Integer

    ''' <summary>
    ''' VB runs the field initializer for dc減額対象_サービス種類 before this body, so the dictionary exists
    ''' here; every code from the mCashManager list starts as False.
    ''' </summary>
    Public Sub New()
        For Each m As String In mCashManager.mServiceSyuruiCodeWithHokengai
            dc減額対象_サービス種類.Add(m, False)
        Next
    End Sub

    ''' <summary>
    ''' Unknown codes or a missing dictionary give False rather than an exception.
    ''' </summary>
    Public Function Get減額対象_サービス種類(ByVal iサービス種類 As String) As Boolean
        If IsNothing(dc減額対象_サービス種類) Then Return False
        If dc減額対象_サービス種類.ContainsKey(iサービス種類) = False Then Return False
        Return dc減額対象_サービス種類(iサービス種類)
    End Function
    Public Sub Set減額対象_サービス種類(ByVal iサービス種類 As String, value As Boolean)
        If IsNothing(dc減額対象_サービス種類) Then dc減額対象_サービス種類 = New Dictionary(Of String, Boolean)
        If dc減額対象_サービス種類.ContainsKey(iサービス種類) = False Then dc減額対象_サービス種類.Add(iサービス種類, False)
        dc減額対象_サービス種類(iサービス種類) = value
    End Sub

    Public 食費_負担限度額 As Integer
    Public 従来型個室_負担限度額 As Integer
    Public 多床室_負担限度額 As Integer
    Public ユニット型個室_負担限度額 As Integer
    Public ユニット型準個室_負担限度額 As Integer

    Public 小数点以下の調整方法 As String
    Public Enum en制度3_軽減額の算定方法
        不明 = 0
        費用総額から = 1
        利用者負担額から = 2
    End Enum
    Public 軽減額の算定方法 As String
    ''' <summary>
    ''' Only "1" gives 費用総額から; any other value, including an empty string, gives 利用者負担額から, so 不明 is
    ''' never returned.
    ''' </summary>
    Public ReadOnly Property _p軽減額の算定方法 As en制度3_軽減額の算定方法
        Get
            Dim m算定方法 As Integer = fc.ToInt(軽減額の算定方法, False)
            If m算定方法 = 1 Then
                Return en制度3_軽減額の算定方法.費用総額から
            Else
                Return en制度3_軽減額の算定方法.利用者負担額から
            End If
        End Get
    End Property
    ''' <summary>
    ''' Method 3 gives 0.9, method 4 gives 0.5, and anything else gives 0.
    ''' </summary>
    Public ReadOnly Property _p小数点以下調整値 As Double
        Get
            If fc.ToInt(小数点以下の調整方法, False) = 3 Then
                Return 0.9
            ElseIf fc.ToInt(小数点以下の調整方法, False) = 4 Then
                Return 0.5
            Else
                Return 0
            End If
        End Get
    End Property
    Public 助成費の支給方法 As String = ""
    Public ReadOnly Property _pIs受領委任払いや国保連による利用者請求書計算の対象 As Boolean
        Get
            Dim b1 As Boolean = 0 < InStr(助成費の支給方法, "受領委任") OrElse 0 < InStr(助成費の支給方法, "国保連")
            ' A blank instance, such as the one Get社会福祉法人確認証 returns when nothing matches, is
            ' never treated as a target.
            If 制度 = "" Then b1 = False
            Return b1
        End Get
    End Property
    Public 交付年月日 As Date = Nothing
    Public dc減額対象_サービス種類 As New Dictionary(Of String, Boolean)

    Public Shared Sub Add(ByRef io減額認定リスト As List(Of c請求_負担額減額), i対象年月 As Date,
                            i制度 As String, i有効期間_開始 As Date, i有効期間_終了 As Date, i助成費の支給方法 As String, i交付年月日 As Date,
                            i率 As Double,
                            i社福_食費のみ_軽減率 As Integer, i社福_居住費のみ_軽減率 As Integer,
                            i食費_限度額 As Integer,
                            i従来型個室_限度額 As Integer,
                            i多床室_限度額 As Integer,
                            iユニット型個室_限度額 As Integer,
                            iユニット型準個室_限度額 As Integer,
                            ByRef iサービス種類リスト As Dictionary(Of String, Boolean),
                            i小数点以下の調整方法 As String,
                            i軽減額の算定方法 As String, i備考 As String)
        Dim m対象年月の初日 As Date = fc.d日付関係.月初(i対象年月)
        Dim m対象年月の末日 As Date = fc.d日付関係.月末(m対象年月の初日)
        Dim m有効期間_開始 As Date = DateSerial(Year(i有効期間_開始), Month(i有効期間_開始), fc.d日付関係.日付D_Int(i有効期間_開始))
        Dim m有効期間_終了 As Date = DateSerial(Year(i有効期間_終了), Month(i有効期間_終了), fc.d日付関係.日付D_Int(i有効期間_終了))
        ' Standard overlap test: a certificate that ends before the month's first day or starts
        ' after its last day is not added.
        If m有効期間_開始 <= m対象年月の末日 AndAlso m対象年月の初日 <= m有効期間_終了 Then
        Else
            Return
        End If

        Dim oItem As New c請求_負担額減額
        With oItem
            .制度 = i制度
            .有効期間_開始 = i有効期間_開始
            .有効期間_終了 = i有効期間_終了
            .率 = i率
            .社福_食費のみ_軽減率 = i社福_食費のみ_軽減率
            .社福_居住費のみ_軽減率 = i社福_居住費のみ_軽減率
            .助成費の支給方法 = i助成費の支給方法
            .交付年月日 = i交付年月日
            ' Walks the keys seeded by the constructor, so input codes outside that list are
            ' dropped and seeded codes missing from the input become False.
            For i As Integer = 0 To .dc減額対象_サービス種類.Keys.Count - 1
                Dim m As String = .dc減額対象_サービス種類.Keys(i)
                If iサービス種類リスト.ContainsKey(m) Then
                    .Set減額対象_サービス種類(m, iサービス種類リスト(m))
                Else
                    .Set減額対象_サービス種類(m, False)
                End If
            Next

            .食費_負担限度額 = i食費_限度額
            .従来型個室_負担限度額 = i従来型個室_限度額
            .多床室_負担限度額 = i多床室_限度額
            .ユニット型個室_負担限度額 = iユニット型個室_限度額
            .ユニット型準個室_負担限度額 = iユニット型準個室_限度額

            .小数点以下の調整方法 = i小数点以下の調整方法
            ' Clips the period to the month, e.g. a certificate valid from the 10th of the target
            ' month to the middle of the next month gets the 10th through the month's last day.
            .m対象年月内での開始日 = .有効期間_開始
            If .m対象年月内での開始日 < m対象年月の初日 Then .m対象年月内での開始日 = m対象年月の初日
            .m対象年月内での終了日 = .有効期間_終了
            If m対象年月の末日 < .m対象年月内での終了日 Then .m対象年月内での終了日 = m対象年月の末日
            .軽減額の算定方法 = i軽減額の算定方法
            .備考 = i備考
        End With


        ' 制度 is compared as an integer, so text that converts to the same number counts as a
        ' duplicate.
        Dim oFor As New cFor(Of c請求_負担額減額)(io減額認定リスト, cFor(Of c請求_負担額減額).en処理順.先頭から)
        Dim m1 As c請求_負担額減額
        For Each m1 In oFor
            If fc.ToInt(m1.制度, False) = fc.ToInt(oItem.制度, False) Then
                ' The new certificate replaces the existing entry only if it starts strictly
                ' later; if not, it is discarded, and either way no second entry is added.
                If m1.m期間判定用_開始日 < oItem.有効期間_開始 Then
                    oItem.m期間判定用_開始日 = oItem.有効期間_開始
                    oItem.有効期間_開始 = m対象年月の初日
                    io減額認定リスト(oFor._pInt処理中Index) = oItem
                End If
                Exit Sub
            End If
        Next
        ' The real start is saved for later duplicate comparisons before 有効期間_開始 is widened to the
        ' month's first day.
        oItem.m期間判定用_開始日 = oItem.有効期間_開始
        oItem.有効期間_開始 = m対象年月の初日
        io減額認定リスト.Add(oItem)
    End Sub

    ''' <summary>
    ''' Fills only slots 0 to 2, so the caller's array needs at least three elements, and slot i
    ''' reflects table entry i only.
    ''' </summary>
    Public Shared Sub Get減額認定対象判定リスト(ByRef i減額認定テーブル As List(Of c請求_負担額減額), iサービス種類 As String, i対象日 As Date, ByRef o判定リスト() As Boolean)
        For i As Integer = 0 To 2
            o判定リスト(i) = False
            If 0 < i減額認定テーブル.Count And i < i減額認定テーブル.Count Then
                Dim oItem As c請求_負担額減額 = i減額認定テーブル(i)
                If oItem.Get減額対象_サービス種類(iサービス種類) Then
                    If oItem.有効期間_開始 <= i対象日 And i対象日 <= oItem.有効期間_終了 Then
                        o判定リスト(i) = True
                    End If
                End If
            End If

        Next

    End Sub
    Public Shared Function Get負担額減額認定による変更された保険給付率(isショートステイ As Boolean, ByRef i減額認定テーブル As List(Of c請求_負担額減額), i対象日 As Date) As Double
        Dim mサービス種類 As String = ""
        If fc.Is老健版 Then
            ' The code depends on the product edition and on short stay; if no edition flag is
            ' set, it stays empty.
            If isショートステイ Then mサービス種類 = "22" Else mサービス種類 = "52"
        ElseIf fc.Is特養版 Then
            If isショートステイ Then mサービス種類 = "21" Else mサービス種類 = fc.特養版_サービス種類.ToString()
        ElseIf fc.Is介護医療院版 Then
            If isショートステイ Then mサービス種類 = "2A" Else mサービス種類 = "55"
        ElseIf m認証.Is認証_生活介護版_GH Then
            If isショートステイ Then mサービス種類 = "38" Else mサービス種類 = "32"
        ElseIf m認証.Is認証_生活介護版_地域特定施設 Then
            If isショートステイ Then mサービス種類 = "28" Else mサービス種類 = "36"
        ElseIf m認証.Is認証_生活介護版_特定施設 Then
            If isショートステイ Then mサービス種類 = "27" Else mサービス種類 = "33"
        End If
        ' Returns the rate of the first type-3 entry, in list order, that is in period, paid
        ' through 国保 and covers the service type.
        For Each oItem1 As c請求_負担額減額 In i減額認定テーブル
            If oItem1 Is Nothing Then Continue For
            With oItem1
                If Mid(.制度, 1, 1) = "3" Then
                    If .有効期間_開始 <= i対象日 AndAlso i対象日 <= .有効期間_終了 _
                            AndAlso InStr(.助成費の支給方法, "国保") > 0 Then
                        If .Get減額対象_サービス種類(mサービス種類) Then Return .率
                    End If
                End If
            End With
        Next
        If i減額認定テーブル.Count > 0 Then
            Debug.Print("---Get負担額減額認定による変更された保険給付率---")
            Debug.Print("Is認証_生活介護版_特定施設:" & CStr(m認証.Is認証_生活介護版_特定施設))
            Debug.Print("サービス種類：" & mサービス種類)
        End If

        ' -1 means that no certificate changes the benefit rate.
        Return -1
    End Function
    Public Shared Function Get社会福祉法人確認証(ByRef i減額認定テーブル As List(Of c請求_負担額減額), i対象日 As Date, iサービス種類 As String, is国保連請求などの月全体が対象 As Boolean) As c請求_負担額減額
        For Each oItem000 As c請求_負担額減額 In i減額認定テーブル
            If oItem000 Is Nothing Then Continue For
            With oItem000
                Dim bln As Boolean = False
                ' In whole-month mode, any entry whose clipped start is in the same year and month
                ' as i対象日 matches, e.g. a certificate starting on the 20th matches a target date
                ' of the 3rd.
                If is国保連請求などの月全体が対象 Then
                    If fc.d日付関係.西暦YM_Int(.m対象年月内での開始日) = fc.d日付関係.西暦YM_Int(i対象日) Then
                        bln = True
                    End If
                Else
                    If .m対象年月内での開始日 <= fc.d日付関係.西暦YMD_年月日のみ(i対象日) _
                                        AndAlso fc.d日付関係.西暦YMD_年月日のみ(i対象日) <= .m対象年月内での終了日 Then
                        bln = True
                    End If
                End If
                If Mid(.制度, 1, 1) = "2" Then
                    If bln Then
                        ' Integer.MinValue as a string works as a wildcard that skips the
                        ' service-type check.
                        If iサービス種類 = Integer.MinValue.ToString OrElse .Get減額対象_サービス種類(iサービス種類) Then
                            If 0 < InStr(.助成費の支給方法, "受領委任") Then
                                Return oItem000
                            End If
                        End If
                    End If
                End If
            End With

        Next
        ' Returns a blank instance instead of Nothing when nothing matches; callers can test for
        ' an empty 制度.
        Return New c請求_負担額減額
    End Function
    Public Shared Function Find社福認定証_居住費のみ100分の100(ByVal i減額認定テーブル As List(Of c請求_負担額減額), i対象日 As Date, iサービス種類 As String) As c請求_負担額減額
        ' Uses whole-month mode, so only the year and month of i対象日 matter for the date check.
        Dim m As c請求_負担額減額 = Get社会福祉法人確認証(i減額認定テーブル, i対象日, iサービス種類, True)
        If m.制度 <> "" Then
        End If
        Return Nothing
    End Function
End Class
