Option Strict Off
Option Explicit On

''' <summary>
''' The counts of the statistics pages of the TOP screens, from the resident cache: residents per care manager
''' (per supporting office in provision mode) by the state of their month, care level, sex and household, and
''' how long ago each resident's plans, monitorings, progress records and assessments were last made.
''' </summary>
Partial Public Class c統計情報

    ''' <summary>One care manager (or supporting office) with the residents in charge in the month.</summary>
    Public Class cCareManager
        Public Key As String = ""
        Public 氏名 As String = ""
        ''' <summary>The care manager's weekly working hours (常勤換算時間 of the staff register).</summary>
        Public 勤務時間 As Double
        Public 人数_確定_要介護, 人数_確定_要支援, 人数_暫定_要介護, 人数_暫定_要支援, 人数_未作成_要介護, 人数_未作成_要支援 As Integer
        Public 利用者List As New List(Of cCashRiyosya)
        ''' <summary>Each resident's care level in the month, parallel to 利用者List.</summary>
        Public 要介護度List As New List(Of String)
    End Class

    Private Shared ReadOnly 要介護度順 As String() = {"要支援１", "要支援２", "経過介護", "要介護１", "要介護２", "要介護３", "要介護４", "要介護５"}

    ''' <summary>The monthly schedules of the month: per care manager, residents with a confirmed, provisional or no schedule.</summary>
    Public Shared Sub Make月間スケジュール作成状況リスト(ByVal iMode As en.居宅介護支援事業所_指定, ByVal i対象年月 As Date, ByRef o全利用者数 As Integer, ByVal iList As List(Of cCareManager))
        Make状況リスト("T_予定管理_月間個人予定_月単位", iMode = en.居宅介護支援事業所_指定.サービス提供事業所, i対象年月, "", o全利用者数, iList)
    End Sub

    ''' <summary>The monthly records of the month, per care manager (per supporting office when iMode is サービス提供事業所).</summary>
    Public Shared Sub Makeスケジュール実績作成状況リスト(ByVal iMode As en.居宅介護支援事業所_指定, ByVal i基準年月 As Date, ByVal is統計情報 As Boolean, ByRef o全利用者数 As Integer, ByVal iList As List(Of cCareManager))
        Make状況リスト("T_実績管理_月間個人実績_月単位", iMode = en.居宅介護支援事業所_指定.サービス提供事業所, i基準年月, "", o全利用者数, iList)
    End Sub

    ''' <summary>The records screen of provision mode: per supporting office, only residents whose records of the month hold the service type iサービス種類 ("0": all).</summary>
    Public Shared Sub Makeスケジュール実績作成状況リスト_提供モードの実績画面(ByVal i基準年月 As Date, ByVal iサービス種類 As String, ByRef o全利用者数 As Integer, ByVal iList As List(Of cCareManager))
        Make状況リスト("T_実績管理_月間個人実績_月単位", True, i基準年月, If(iサービス種類 = "0", "", iサービス種類), o全利用者数, iList)
    End Sub

    Private Shared Sub Make状況リスト(ByVal iTbl As String, ByVal is事業所ごと As Boolean, ByVal i年月 As Date, ByVal iサービス種類 As String, ByRef o全利用者数 As Integer, ByVal iList As List(Of cCareManager))
        Dim 状態 As New Dictionary(Of String, String)
        Dim ado As New cAdo(False)
        ado.GetRs("Select [FK_利用者], [状態] From [" & iTbl & "]" & mAdo.AdoMakeSqlWhere("", False) & "[対象年月] = @p0", fc.d日付関係.西暦YM_Int(i年月))
        Do Until ado.EOF
            状態(ado.GetString("FK_利用者")) = ado.GetString("状態")
            ado.MoveNext()
        Loop
        Dim 対象者 As New HashSet(Of String)
        If iサービス種類 <> "" Then
            ado.GetRs("Select [FK_利用者] From [T_実績管理_居宅_月間]" & mAdo.AdoMakeSqlWhere("", False) & "[サービス開始日時] >= @p0 And [サービス開始日時] < @p1 And [対象_サービス種類] Like @p2",
                      i年月, i年月.AddMonths(1), iサービス種類 & "%")
            Do Until ado.EOF
                対象者.Add(ado.GetString("FK_利用者"))
                ado.MoveNext()
            Loop
        End If
        iList.Clear()
        o全利用者数 = 0
        For Each r As cCashRiyosya In mCashManager.GetRiyosyaGroup(False, "", 0, "", i年月, 0)
            If r Is Nothing OrElse (iサービス種類 <> "" AndAlso Not 対象者.Contains(r.PK_Key)) Then Continue For
            Dim h As cCashHokensyo = r.GetHokensyoInf(i年月, False, "")
            Dim key As String = If(is事業所ごと, If(h Is Nothing, "", h.SiteiJigyosyoNo43_Jno), r.TantosyaId)
            Dim cm As cCareManager = iList.Find(Function(x) x.Key = key)
            If cm Is Nothing Then
                cm = New cCareManager With {.Key = key, .氏名 = If(is事業所ごと, mCashManager.GetFirst事業所名(key), r.TantosyaSimei)}
                If cm.氏名 = "" Then cm.氏名 = "（未設定）"
                If Not is事業所ごと AndAlso key <> "" Then
                    ado.GetRs("Select [常勤換算時間] From [M_登録情報_職員]" & mAdo.AdoMakeSqlWhere("", False) & "[職員コード] = @p0", key)
                    If Not ado.EOF Then cm.勤務時間 = Val(ado.GetString("常勤換算時間"))
                End If
                iList.Add(cm)
            End If
            cm.利用者List.Add(r)
            cm.要介護度List.Add(If(h Is Nothing, "", h.Yokaigodo))
            o全利用者数 += 1
            Dim is要支援 As Boolean = cm.要介護度List.Last() Like "要支援*"
            Dim s As String = ""
            状態.TryGetValue(r.PK_Key, s)
            Select Case s
                Case "確定" : If is要支援 Then cm.人数_確定_要支援 += 1 Else cm.人数_確定_要介護 += 1
                Case "" : If is要支援 Then cm.人数_未作成_要支援 += 1 Else cm.人数_未作成_要介護 += 1
                Case Else : If is要支援 Then cm.人数_暫定_要支援 += 1 Else cm.人数_暫定_要介護 += 1
            End Select
        Next
        ado.Close()
    End Sub

    ''' <summary>The six state counts (confirmed, provisional, none; each care and support) summed over the care managers.</summary>
    Public Shared Sub Sum合計_ケアマネごと(ByVal iList As List(Of cCareManager), ByRef o確定_要介護 As Integer, ByRef o確定_要支援 As Integer, ByRef o暫定_要介護 As Integer, ByRef o暫定_要支援 As Integer, ByRef o未作成_要介護 As Integer, ByRef o未作成_要支援 As Integer)
        o確定_要介護 = iList.Sum(Function(c) c.人数_確定_要介護) : o確定_要支援 = iList.Sum(Function(c) c.人数_確定_要支援)
        o暫定_要介護 = iList.Sum(Function(c) c.人数_暫定_要介護) : o暫定_要支援 = iList.Sum(Function(c) c.人数_暫定_要支援)
        o未作成_要介護 = iList.Sum(Function(c) c.人数_未作成_要介護) : o未作成_要支援 = iList.Sum(Function(c) c.人数_未作成_要支援)
    End Sub

    ''' <summary>
    ''' The residents of the care manager iKey ("": all) by sex and care level (要支援1, 2, 経過介護, 要介護1-5,
    ''' men then women), by household type, and the care managers' working hours summed.
    ''' </summary>
    Public Shared Sub Sum合計_ケアマネごと(ByVal iList As List(Of cCareManager), ByVal iKey As String,
            ByRef m1 As Integer, ByRef m2 As Integer, ByRef m3 As Integer, ByRef m4 As Integer, ByRef m5 As Integer, ByRef m6 As Integer, ByRef m7 As Integer, ByRef m8 As Integer,
            ByRef f1 As Integer, ByRef f2 As Integer, ByRef f3 As Integer, ByRef f4 As Integer, ByRef f5 As Integer, ByRef f6 As Integer, ByRef f7 As Integer, ByRef f8 As Integer,
            ByRef oひとり暮らし As Integer, ByRef o夫婦のみ世帯 As Integer, ByRef oその他家族と同居など As Integer, ByRef o未設定 As Integer, ByRef o勤務延べ時間数 As Double)
        Dim n(1, 7) As Integer
        oひとり暮らし = 0 : o夫婦のみ世帯 = 0 : oその他家族と同居など = 0 : o未設定 = 0 : o勤務延べ時間数 = 0
        For Each cm As cCareManager In iList.Where(Function(c) iKey = "" OrElse c.Key = iKey)
            o勤務延べ時間数 += cm.勤務時間
            For j As Integer = 0 To cm.利用者List.Count - 1
                Dim r As cCashRiyosya = cm.利用者List(j)
                Dim i As Integer = Array.IndexOf(要介護度順, cm.要介護度List(j))
                If i >= 0 AndAlso InStr(r.seibetu, "男") > 0 Then n(0, i) += 1
                If i >= 0 AndAlso InStr(r.seibetu, "女") > 0 Then n(1, i) += 1
                Select Case True
                    Case r.Setai = "" : o未設定 += 1
                    Case r.Setai.Contains("ひとり") OrElse r.Setai.Contains("独居") : oひとり暮らし += 1
                    Case r.Setai.Contains("夫婦") : o夫婦のみ世帯 += 1
                    Case Else : oその他家族と同居など += 1
                End Select
            Next
        Next
        m1 = n(0, 0) : m2 = n(0, 1) : m3 = n(0, 2) : m4 = n(0, 3) : m5 = n(0, 4) : m6 = n(0, 5) : m7 = n(0, 6) : m8 = n(0, 7)
        f1 = n(1, 0) : f2 = n(1, 1) : f3 = n(1, 2) : f4 = n(1, 3) : f5 = n(1, 4) : f6 = n(1, 5) : f7 = n(1, 6) : f8 = n(1, 7)
    End Sub

    ''' <summary>
    ''' The managed cases of the month: residents with a record (confirmed or provisional), care cases as visits and
    ''' support cases (counted half by the caller) as hours; the working hours and their full-time equivalent.
    ''' </summary>
    Public Shared Sub Sum合計_申請区分ごと(ByVal iList As List(Of cCareManager), ByRef o訪問件数 As Integer, ByRef o通所件数 As Integer, ByRef o訪問時間 As Integer, ByRef o通所時間 As Integer,
            ByRef o短期_宿泊件数 As Integer, ByRef o短期_訪問看護件数 As Integer, ByRef o勤務延べ時間数 As Double, ByRef o常勤換算算定員数 As Double)
        o訪問件数 = iList.Sum(Function(c) c.人数_確定_要介護 + c.人数_暫定_要介護)
        o訪問時間 = iList.Sum(Function(c) c.人数_確定_要支援 + c.人数_暫定_要支援)
        o通所件数 = 0 : o通所時間 = 0 : o短期_宿泊件数 = 0 : o短期_訪問看護件数 = 0
        o勤務延べ時間数 = iList.Sum(Function(c) c.勤務時間)
        o常勤換算算定員数 = o勤務延べ時間数 / PropIni_.週当たりの常勤換算時間数
    End Sub

    ''' <summary>Cases per full-time care manager: the cases over the working hours in full-time equivalents (0 without hours).</summary>
    Public Shared Function Calc支援費_取り扱い件数(ByVal i給付管理延べ件数 As Double, ByVal i勤務延べ時間数 As Double) As Double
        If i勤務延べ時間数 <= 0 Then Return 0
        Return i給付管理延べ件数 / (i勤務延べ時間数 / PropIni_.週当たりの常勤換算時間数)
    End Function

    ''' <summary>The residents in service on i基準日 by care level: support, care, or unknown.</summary>
    Public Shared Sub Sum合計_利用者要介護度ごと(ByVal i基準日 As Date, ByRef o要支援 As Integer, ByRef o要介護 As Integer, ByRef o不明 As Integer)
        o要支援 = 0 : o要介護 = 0 : o不明 = 0
        For Each r As cCashRiyosya In 在籍者(i基準日)
            Dim h As cCashHokensyo = r.GetHokensyoInf(i基準日, True, "")
            Dim i As Integer = Array.IndexOf(要介護度順, If(h Is Nothing, "", h.Yokaigodo))
            If i < 0 Then
                o不明 += 1
            ElseIf i < 2 Then
                o要支援 += 1
            Else
                o要介護 += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' How recent the residents' last monitoring and progress record are (this month, last month, earlier, none) and
    ''' the months since the last preventive plan (support cases) and care plan (care cases).
    ''' </summary>
    Public Shared Sub Sum合計_サービス計画書(ByRef oM_今月未作成_前月作成済み As Integer, ByRef oM_今月_前月ともに作成済み As Integer, ByRef oM_前々月以前に作成 As Integer, ByRef oM_データなし As Integer,
            ByRef o経過_今月未作成_前月作成済み As Integer, ByRef o経過_今月_前月ともに作成済み As Integer, ByRef o経過_前々月以前に作成 As Integer, ByRef o経過_データなし As Integer,
            ByRef o予防_1 As Integer, ByRef o予防_2 As Integer, ByRef o予防_3 As Integer, ByRef o予防_4 As Integer, ByRef o予防_4以上 As Integer, ByRef o予防_データなし As Integer,
            ByRef o居宅_4 As Integer, ByRef o居宅_5 As Integer, ByRef o居宅_6 As Integer, ByRef o居宅_7 As Integer, ByRef o居宅_7以上 As Integer, ByRef o居宅_データなし As Integer,
            ByVal iモード As Integer)
        Dim 当日 As Date = fc.d日付関係.当日(False)
        Dim m(3), k(3), y(5), s(5) As Integer
        For Each r As cCashRiyosya In 在籍者(当日)
            m(月の区分(r.K_モニタリング_最新作成日, 当日)) += 1
            k(月の区分(r.K_経過記録_最新作成日, 当日)) += 1
            Dim h As cCashHokensyo = r.GetHokensyoInf(当日, True, "")
            If h IsNot Nothing AndAlso h.Yokaigodo Like "要支援*" Then
                y(経過月の区分(r.K_予防S計画書_最新作成日, 当日, 1)) += 1
            Else
                s(経過月の区分(r.K_サービス計画書_最新作成日, 当日, 4)) += 1
            End If
        Next
        oM_今月_前月ともに作成済み = m(0) : oM_今月未作成_前月作成済み = m(1) : oM_前々月以前に作成 = m(2) : oM_データなし = m(3)
        o経過_今月_前月ともに作成済み = k(0) : o経過_今月未作成_前月作成済み = k(1) : o経過_前々月以前に作成 = k(2) : o経過_データなし = k(3)
        o予防_1 = y(0) : o予防_2 = y(1) : o予防_3 = y(2) : o予防_4 = y(3) : o予防_4以上 = y(4) : o予防_データなし = y(5)
        o居宅_4 = s(0) : o居宅_5 = s(1) : o居宅_6 = s(2) : o居宅_7 = s(3) : o居宅_7以上 = s(4) : o居宅_データなし = s(5)
    End Sub

    ''' <summary>The residents by kind of assessment made (simple, guideline, both, none) and the months since the last one.</summary>
    Public Shared Sub Sum合計_アセスメント(ByRef o簡易版 As Integer, ByRef oガイドライン As Integer, ByRef o混在 As Integer, ByRef oなし As Integer,
            ByRef o4 As Integer, ByRef o5 As Integer, ByRef o6 As Integer, ByRef o7 As Integer, ByRef o7以上 As Integer, ByRef oデータなし As Integer)
        Dim 当日 As Date = fc.d日付関係.当日(False)
        Dim a(5) As Integer
        o簡易版 = 0 : oガイドライン = 0 : o混在 = 0 : oなし = 0
        For Each r As cCashRiyosya In 在籍者(当日)
            Dim 簡易 As Date = r.A_簡易アセスメント_最新作成日
            Dim GL As Date = If(r.A_ガイドライン_最新作成日 > r.A_包括的自立支援プログラム_最新作成日, r.A_ガイドライン_最新作成日, r.A_包括的自立支援プログラム_最新作成日)
            Select Case True
                Case Not isNullDate(簡易) AndAlso Not isNullDate(GL) : o混在 += 1
                Case Not isNullDate(簡易) : o簡易版 += 1
                Case Not isNullDate(GL) : oガイドライン += 1
                Case Else : oなし += 1
            End Select
            a(経過月の区分(If(簡易 > GL, 簡易, GL), 当日, 4)) += 1
        Next
        o4 = a(0) : o5 = a(1) : o6 = a(2) : o7 = a(3) : o7以上 = a(4) : oデータなし = a(5)
    End Sub

    Private Shared Function 在籍者(ByVal i基準日 As Date) As IEnumerable(Of cCashRiyosya)
        Return mCashManager.GetRiyosyaGroup(False, "", 0, "", i基準日, 0).Where(Function(r) r IsNot Nothing)
    End Function

    ''' <summary>0: made this month, 1: last month, 2: earlier, 3: never.</summary>
    Private Shared Function 月の区分(ByVal i作成日 As Date, ByVal i当日 As Date) As Integer
        If isNullDate(i作成日) Then Return 3
        Return Math.Min(2, Math.Max(0, CInt(DateDiff(DateInterval.Month, i作成日, i当日))))
    End Function

    ''' <summary>The whole months since i作成日, as 0 for under i最初 months, then one step a month up to 4 (i最初+3 or more); 5: never.</summary>
    Private Shared Function 経過月の区分(ByVal i作成日 As Date, ByVal i当日 As Date, ByVal i最初 As Integer) As Integer
        If isNullDate(i作成日) Then Return 5
        Dim 月数 As Integer = CInt(DateDiff(DateInterval.Month, i作成日, i当日)) - If(i当日.Day < i作成日.Day, 1, 0)
        Return Math.Min(4, Math.Max(0, 月数 - i最初 + 1))
    End Function

End Class
