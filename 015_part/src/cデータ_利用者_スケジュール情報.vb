Imports FCLib

''' <summary>
''' Residents' stays and outings in a period, per resident: the room bookings (T_施設利用管理_部屋予約)
''' and outings/overnight stays (T_日常業務_外出外泊), read a month at a time when a day of it is asked.
''' </summary>
Public Class cデータ_利用者_スケジュール情報
    ''' <summary>How the days of residence in a month are counted.</summary>
    Public Enum en居住日数計算方法
        最初の日から最終日までで途中不在でも関係なし
        正確に居住している日数
    End Enum

    ''' <summary>One resident's stay on a day: its kind, room and whether the resident is out.</summary>
    Public Class cスケジュール情報
        Public FK_利用者 As String = ""
        Public Is入所 As Boolean
        Public Is短期 As Boolean
        Public Is通所 As Boolean
        Public Is外泊 As Boolean
        Public Is個室 As Boolean
        Public Is多床室 As Boolean
        Public フロア情報 As String = ""
        Public ベッドの種類 As String = ""
        Public 部屋名称 As String = ""
    End Class

    Public ReadOnly 対象年月_開始日, 対象年月_終了日 As Date
    Private ReadOnly mIs外出も含む As Boolean
    Private ReadOnly m読込済み年月 As New HashSet(Of Integer)
    Private ReadOnly m予約リスト As New List(Of cデータ_予約情報)
    Private ReadOnly m外出外泊リスト As New List(Of cデータ_外出外泊)

    ''' <summary>The period i開始日 to i終了日. i部屋タイプ: callers pass 0 and no line reads it.
    ''' is外出も含む: day outings count as being out, not only overnight stays.</summary>
    Public Sub New(ByVal i開始日 As Date, ByVal i終了日 As Date, ByVal i部屋タイプ As Integer, Optional ByVal is外出も含む As Boolean = False)
        対象年月_開始日 = i開始日.Date
        対象年月_終了日 = i終了日.Date
        mIs外出も含む = is外出も含む
    End Sub

    Public Sub New(ByVal i対象年月 As Integer, Optional ByVal is外出も含む As Boolean = False)
        Me.New(fc.d日付関係.西暦YM_Int2Date月初(i対象年月), fc.d日付関係.西暦YM_Int2Date月末(i対象年月), 0, is外出も含む)
    End Sub

    ''' <summary>Reads the bookings and outings of i日's month once, with parameters.</summary>
    Private Sub s_Load月(ByVal i日 As Date)
        If Not m読込済み年月.Add(fc.d日付関係.西暦YM_Int(i日)) Then Exit Sub
        Dim d月初 As Date = fc.d日付関係.西暦YMD_Date日指定(i日, 1), d月末 As Date = fc.d日付関係.月末_最終時間(i日)
        Dim ds As String = "", db As String = ""
        fc.get_DsDb(ds, db)
        Dim ad As New cAdo(False)
        ad.OpenAdo(ds, db)
        Try
            ad.GetRs("Select * From [T_施設利用管理_部屋予約] Where [レコード削除情報] Is Null And [FK_利用者] <> '' And [開始日] <= @p1 And [終了日] >= @p0 Order By [開始日], [開始時刻]", d月初, d月末)
            Do Until ad.EOF
                Dim r As New cデータ_予約情報(ad)
                If Not m予約リスト.Exists(Function(x) x.更新キー = r.更新キー) Then m予約リスト.Add(r)
                ad.MoveNext()
            Loop
            ad.GetRs("Select * From [T_日常業務_外出外泊] Where [レコード削除情報] Is Null And [開始日時] <= @p1 And [終了日時] >= @p0", d月初, d月末)
            Do Until ad.EOF
                Dim r As New cデータ_外出外泊(ad)
                If (mIs外出も含む OrElse Not r.Is外出) AndAlso Not m外出外泊リスト.Exists(Function(x) x.更新キー = r.更新キー) Then m外出外泊リスト.Add(r)
                ad.MoveNext()
            Loop
        Finally
            ad.Close()
        End Try
    End Sub

    ''' <summary>The booking the resident ends i日 in (the latest one starting by then), of the room type; Nothing when none.</summary>
    Private Function f_Find予約(ByVal iFK_利用者 As String, ByVal i日 As Date, ByVal i部屋タイプ As en.居住日数カウント時の部屋のタイプ) As cデータ_予約情報
        s_Load月(i日)
        Dim ret As cデータ_予約情報 = Nothing
        For Each r In m予約リスト
            If r.FK_利用者 <> iFK_利用者 OrElse i日.Date < r.開始日.Date OrElse r.終了日.Date < i日.Date Then Continue For
            If i部屋タイプ = en.居住日数カウント時の部屋のタイプ.ショートステイ AndAlso Not r._pIs利用はショートステイ Then Continue For
            If i部屋タイプ = en.居住日数カウント時の部屋のタイプ.入所 AndAlso r._pIs利用はショートステイ Then Continue For
            ret = r
        Next
        Return ret
    End Function

    Public Function Find利用者_部屋情報データ(ByVal iFK_利用者 As String, ByVal i日 As Date) As cデータ_予約情報
        Return f_Find予約(iFK_利用者, i日, en.居住日数カウント時の部屋のタイプ.入所またはショートステイ)
    End Function

    ''' <summary>The resident's stay at i日時 (out when an outing covers that time); Nothing with no booking that day.
    ''' The flags the callers pass do not change the result.</summary>
    Public Function Find利用者(ByVal iFK_利用者 As String, ByVal i日時 As Date, Optional ByVal isFlag1 As Boolean = False, Optional ByVal isFlag2 As Boolean = False, Optional ByVal isFlag3 As Boolean = False) As cスケジュール情報
        Dim r As cデータ_予約情報 = Find利用者_部屋情報データ(iFK_利用者, i日時)
        If r Is Nothing Then Return Nothing
        Dim 部屋 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(r.FK_部屋コード)
        Return New cスケジュール情報 With {.FK_利用者 = r.FK_利用者, .Is短期 = r._pIs利用はショートステイ, .Is入所 = Not r._pIs利用はショートステイ,
            .Is外泊 = cデータ_外出外泊.Find利用者(m外出外泊リスト, iFK_利用者, i日時) IsNot Nothing,
            .Is個室 = r.ベッドの種類 = "個室", .Is多床室 = r.ベッドの種類 = "多床室", .ベッドの種類 = r.ベッドの種類,
            .フロア情報 = 部屋.棟名 & " " & 部屋.フロア情報, .部屋名称 = 部屋.部屋名称}
    End Function

    ''' <summary>The stays of every resident with a booking on i日.</summary>
    Public Function Get部屋情報と外泊情報リスト_全利用者分(ByVal i日 As Date) As List(Of cスケジュール情報)
        s_Load月(i日)
        Dim ret As New List(Of cスケジュール情報)
        For Each key In m予約リスト.Select(Function(x) x.FK_利用者).Distinct
            Dim s As cスケジュール情報 = Find利用者(key, i日)
            If s IsNot Nothing Then ret.Add(s)
        Next
        Return ret
    End Function

    Public Function Getスケジュール情報リスト(ByVal i日 As Date) As List(Of cスケジュール情報)
        Return Get部屋情報と外泊情報リスト_全利用者分(i日)
    End Function

    ''' <summary>The resident's days in the period with a booking of the room type: every such day, or
    ''' from the first to the last whatever lies between. i課金コード: no line shows what it narrows.</summary>
    Public Function Get居住日数(ByVal i計算方法 As en居住日数計算方法, ByVal iFK_利用者 As String, ByVal i部屋タイプ As en.居住日数カウント時の部屋のタイプ, ByVal i課金コード As String) As Integer
        Dim n As Integer = 0, 最初 As Date = Nothing, 最後 As Date = Nothing
        For i As Integer = 0 To CInt((対象年月_終了日 - 対象年月_開始日).TotalDays)
            Dim d As Date = 対象年月_開始日.AddDays(i)
            If f_Find予約(iFK_利用者, d, i部屋タイプ) Is Nothing Then Continue For
            n += 1
            If 最初 = Nothing Then 最初 = d
            最後 = d
        Next
        If i計算方法 = en居住日数計算方法.最初の日から最終日までで途中不在でも関係なし AndAlso 0 < n Then Return CInt((最後 - 最初).TotalDays) + 1
        Return n
    End Function
End Class
