Imports FCLib

Partial Public Class cV4_請求_月単位情報

    ''' <summary>A short stay's units of the month added up day by day, against the month's limit.</summary>
    Public Enum enショートステイ_限度単位数_状態
        限度内 = 0
        超過した当日
        超過後
    End Enum

    ' Kept in memory only (private, so the column reflection leaves them alone).
    Private mショートステイ状態 As New Dictionary(Of String, enショートステイ_限度単位数_状態())

    ''' <summary>The state of service type iサービス種類 on day i日 (限度内 when the type has no short stay).</summary>
    Default Public ReadOnly Property Item(ByVal iサービス種類 As String, ByVal i日 As Integer) As enショートステイ_限度単位数_状態
        Get
            Dim a() As enショートステイ_限度単位数_状態 = Nothing
            If i日 < 1 OrElse 31 < i日 OrElse Not mショートステイ状態.TryGetValue(iサービス種類 & "", a) Then Return enショートステイ_限度単位数_状態.限度内
            Return a(i日)
        End Get
    End Property

    ''' <summary>
    ''' Adds up the short-stay units of each service type day by day (units times the day's count) and
    ''' marks the day the total first goes over 区分支給限度基準額 and the days after it. No limit set: all within.
    ''' </summary>
    Public Sub Makeショートステイ_単位数累計List(ByVal iプランまたは実績 As en.プランまたは実績, ByVal i提供票リスト As List(Of cV4_請求_基本))
        mショートステイ状態.Clear()
        Dim 累計 As New Dictionary(Of String, Long)
        For d As Integer = 1 To 31
            For Each 行 As cV4_請求_基本 In i提供票リスト
                If Not 行.Is短期系 Then Continue For
                Dim s As String = 行.strサービス種類
                If Not mショートステイ状態.ContainsKey(s) Then mショートステイ状態.Add(s, New enショートステイ_限度単位数_状態(31) {}) : 累計.Add(s, 0)
                累計(s) += CLng(行.割引考慮後のサービス単位数) * 行.Get日付(iプランまたは実績, d, "")
            Next
            For Each s As String In mショートステイ状態.Keys
                Dim a() As enショートステイ_限度単位数_状態 = mショートステイ状態(s)
                If a(d - 1) <> enショートステイ_限度単位数_状態.限度内 AndAlso d > 1 Then
                    a(d) = enショートステイ_限度単位数_状態.超過後
                ElseIf 0 < 区分支給限度基準額 AndAlso 区分支給限度基準額 < 累計(s) Then
                    a(d) = enショートステイ_限度単位数_状態.超過した当日
                End If
            Next
        Next
    End Sub

    ''' <summary>The month's limit: the highest limit of the care levels of the resident's insurance cards over the month.</summary>
    Public Sub s_Init要介護度やその限度単位数List(ByVal i利用者 As cCashRiyosya, ByVal i対象年月_Int As Integer)
        If i利用者 Is Nothing Then Return
        Dim 月初 As Date = fc.d日付関係.西暦YM_Int2Date月初(i対象年月_Int)
        For d As Integer = 0 To Date.DaysInMonth(月初.Year, 月初.Month) - 1
            Dim h As cCashHokensyo = i利用者.GetHokensyoInf(月初.AddDays(d), True)
            If h IsNot Nothing Then 区分支給限度基準額 = Math.Max(区分支給限度基準額, cV4_請求_基本.Get月内_最高支給限度額(h.Yokaigodo))
        Next
    End Sub

    ''' <summary>
    ''' Detail rows of services outside the limit (cV4_請求_基本.Is明細行の限度基準対象外サービス) carry their units as
    ''' 区分支給限度対象外, so the limit excess is worked out on the other rows only.
    ''' </summary>
    Public Sub Calc超過分_支給限度対象外サービス(ByVal iプランまたは実績 As en.プランまたは実績, ByVal i明細行リスト As List(Of cV4_請求_基本), ByVal i公費リスト As List(Of c請求_公費情報))
        For Each 行 As cV4_請求_基本 In i明細行リスト
            If Not 行.Is明細行の限度基準対象外サービス Then Continue For
            For m As Integer = 0 To 行.公費含むサービス単位数_金額.Length - 1
                行.公費含む区分支給限度対象外_単位数(m) = 行.公費含むサービス単位数_金額(m)
            Next
        Next
    End Sub

    ''' <summary>
    ''' The days of terminal care (看取り介護加算 / ターミナルケア加算) from i開始日 to i終了日: (0) the whole period, then the
    ''' days of each tier as the setting dialog names them: (1) 4 to 30 days before death, (2) 2 or 3 days
    ''' before death, (3) the day of death (the day of death counts as day 1). -1: not billable (no or
    ''' reversed dates; the tiers also without a death date). o要確認日 is left unset.
    ''' </summary>
    Public Shared Function Calcターミナケア加算期間(ByVal iFK_利用者 As String, ByVal i対象年月 As Integer, ByVal iDB提供票_リスト As List(Of cV4_提供票_月間DB_データ),
                                            ByVal i開始日 As Date, ByVal i終了日 As Date, ByVal i死亡日 As Date, ByRef o要確認日 As Date) As List(Of Integer)
        Dim ret As New List(Of Integer) From {-1, -1, -1, -1}
        If mAdo.isNullDate(i開始日) OrElse mAdo.isNullDate(i終了日) OrElse i終了日.Date < i開始日.Date Then Return ret
        ret(0) = CInt((i終了日.Date - i開始日.Date).TotalDays) + 1
        If mAdo.isNullDate(i死亡日) Then Return ret
        Dim 範囲(,) As Integer = {{29, 3}, {2, 1}, {0, 0}}
        For t As Integer = 1 To 3
            Dim 自 As Date = i死亡日.Date.AddDays(-範囲(t - 1, 0))
            Dim 至 As Date = i死亡日.Date.AddDays(-範囲(t - 1, 1))
            If 自 < i開始日.Date Then 自 = i開始日.Date
            If i終了日.Date < 至 Then 至 = i終了日.Date
            ret(t) = Math.Max(0, CInt((至 - 自).TotalDays) + 1)
        Next
        Return ret
    End Function
End Class
