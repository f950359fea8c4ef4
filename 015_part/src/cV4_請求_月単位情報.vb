Option Explicit On

Imports FCLib

''' <summary>
''' The monthly header of the V4 billing engine (T_予定管理_月間個人予定_月単位 for the plan,
''' T_実績管理_月間個人実績_月単位 for the actual). Public fields are the columns, read and written by
''' reflection; the limits per service type are kept in memory only.
''' </summary>
Partial Public Class cV4_請求_月単位情報

    Public 更新キー, FK_利用者, 状態, PK_メイン, ログ更新情報, 委託者コード, コメント As String
    Public 請求対象外フラグ As Boolean
    Public 自費_第一優先_指定事業所番号, 自費_第二優先_指定事業所番号, 自費_第三優先_指定事業所番号, 継続支援加算Orサービス提供体制強化加算 As String
    Public 福祉施設_摘要理由, 保健施設_摘要理由, 介護医療院_摘要理由, 短期生活_摘要理由, 短期老健_摘要理由, 短期医療院_摘要理由 As String
    Public 予防短期生活_摘要理由, 予防短期老健_摘要理由, 予防短期医療院_摘要理由 As String
    Public 短期入所_摘要_医療連携強化加算, 短期老健_摘要_重度療養加算, 特定施設_医療機関連携, 褥瘡マネジメント加算_摘要, 看取り介護加算_摘要 As String
    Public 配置医師緊急時対応加算_早朝夜間_摘要, 配置医師緊急時対応加算_深夜_摘要 As String
    Public 緊急時治療管理用_摘要_入所, 緊急時治療管理用_摘要_短期, 緊急時治療管理用_病名1, 緊急時治療管理用_病名2, 緊急時治療管理用_病名3 As String
    Public 所定疾患療養費用_摘要_入所, 所定疾患療養費用_病名1, 所定疾患療養費用_病名2, 所定疾患療養費用_病名3 As String
    Public 対象年月, 施設系指定_外泊日数, 入院外泊日数, 区分支給限度基準額 As Integer
    Public 最終確定日時, ターミナルケア加算_死亡日, ターミナルケア加算_開始日, ターミナルケア加算_終了日 As Date
    Public 退所前訪問指導加算_訪問日1, 退所前訪問指導加算_訪問日2, 退所後訪問指導加算_訪問日 As Date
    Public 退所前後訪問相談援助加算_訪問日1, 退所前後訪問相談援助加算_訪問日2, 退所前後訪問相談援助加算_訪問日3, 入所前後訪問指導加算_訪問日 As Date
    Public 短期集中リハビリ加算用_入所日, 地域連携診療計画加算用_退院日, かかりつけ医連携調整加算用_報告日 As Date
    Public 緊急時治療管理用_開始年月日1, 緊急時治療管理用_開始年月日2, 緊急時治療管理用_開始年月日3 As Date
    Public 所定疾患療養費用_算定開始年月日, 所定疾患療養費用_算定終了年月日 As Date
    Public 所定疾患療養費用_開始年月日1, 所定疾患療養費用_開始年月日2, 所定疾患療養費用_開始年月日3 As Date

    ' Set by the billing job for a month whose insurer changes part way; not stored.
    Private m月の前半, m月の後半 As Boolean
    Private m開始日, m終了日 As Date
    Private m制限給付値 As New Dictionary(Of String, Integer)

    Public Sub New(ByVal iFK_利用者 As String, ByVal i対象年月_Int As Integer)
        FK_利用者 = iFK_利用者
        対象年月 = i対象年月_Int
    End Sub

    Public Property _請求計算_月途中で保険者切替り_月の前半 As Boolean
        Get
            Return m月の前半
        End Get
        Set(value As Boolean)
            m月の前半 = value
        End Set
    End Property
    Public Property _請求計算_月途中で保険者切替り_月の後半 As Boolean
        Get
            Return m月の後半
        End Get
        Set(value As Boolean)
            m月の後半 = value
        End Set
    End Property
    Public Property _請求計算_月途中で保険者切替り_開始日 As Date
        Get
            Return m開始日
        End Get
        Set(value As Date)
            m開始日 = value
        End Set
    End Property
    Public Property _請求計算_月途中で保険者切替り_終了日 As Date
        Get
            Return m終了日
        End Get
        Set(value As Date)
            m終了日 = value
        End Set
    End Property

    ''' <summary>The benefit limit set for a service type (first two characters); Integer.MinValue when none.</summary>
    Public Function get_サービス種類別_制限給付値(ByVal iサービス種類 As String) As Integer
        Dim v As Integer
        Return If(m制限給付値.TryGetValue(Left(iサービス種類 & "", 2), v), v, Integer.MinValue)
    End Function
    Public Sub set_サービス種類別_制限給付値(ByVal iサービス種類 As String, ByVal value As Integer)
        m制限給付値(Left(iサービス種類 & "", 2)) = value
    End Sub

    Public Property Is自社 As Boolean
    Public Property Is新規スケジュール As Boolean

    ''' <summary>A copy of all the columns with a fresh 更新キー, marked as new.</summary>
    Public Sub Clone(ByVal fromスケジュール As cV4_請求_月単位情報)
        For Each f As Reflection.FieldInfo In GetType(cV4_請求_月単位情報).GetFields
            f.SetValue(Me, f.GetValue(fromスケジュール))
        Next
        更新キー = Guid.NewGuid.ToString
        Is新規スケジュール = True
    End Sub

    Public Shared Function Find(ByVal inList As List(Of cV4_請求_月単位情報), ByVal i更新キー As String) As cV4_請求_月単位情報
        If "" = i更新キー Then Return Nothing
        Return inList.FirstOrDefault(Function(c) c.更新キー = i更新キー)
    End Function

    ''' <summary>The month's header: 試算 finds state "試算", 本番 any other state, and any other value the first of the month.</summary>
    Public Shared Function Find(ByVal inList As List(Of cV4_請求_月単位情報), ByVal i対象年月日 As Date, ByVal iプラン_状態 As en.プラン_状態) As cV4_請求_月単位情報
        For Each c As cV4_請求_月単位情報 In inList
            If c.対象年月 <> fc.d日付関係.西暦YM_Int(i対象年月日) Then Continue For
            If iプラン_状態 = en.プラン_状態.試算 AndAlso c.状態 <> "試算" Then Continue For
            If iプラン_状態 = en.プラン_状態.本番 AndAlso c.状態 = "試算" Then Continue For
            Return c
        Next
        Return Nothing
    End Function

    ''' <summary>The combo row as the older header shows it: month, state (or "(なし)"), key.</summary>
    Public Function MakeCombo行情報() As cComboData
        Dim strB As String = "   " & If("確定" = 状態, 状態, If("" <> 状態 & "", "  " & 状態, "    (なし)"))
        Return New cComboData(fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(対象年月), False) & strB, 更新キー)
    End Function

    Public Sub LoadData_Ado(ByVal adoObj As FCLib.cAdo)
        For Each f As Reflection.FieldInfo In GetType(cV4_請求_月単位情報).GetFields
            If f.FieldType Is GetType(String) Then
                f.SetValue(Me, adoObj.GetString(f.Name))
            ElseIf f.FieldType Is GetType(Integer) Then
                f.SetValue(Me, adoObj.GetInt(f.Name))
            ElseIf f.FieldType Is GetType(Date) Then
                f.SetValue(Me, adoObj.GetDate(f.Name))
            ElseIf f.FieldType Is GetType(Boolean) Then
                f.SetValue(Me, adoObj.GetBoolean(f.Name))
            End If
        Next
    End Sub

    Public Sub SaveData_Ado(ByVal adoObj As FCLib.cAdo)
        For Each f As Reflection.FieldInfo In GetType(cV4_請求_月単位情報).GetFields
            If f.FieldType Is GetType(String) Then
                adoObj.SetString(f.Name, CStr(f.GetValue(Me)))
            ElseIf f.FieldType Is GetType(Integer) Then
                adoObj.SetInt(f.Name, CInt(f.GetValue(Me)))
            ElseIf f.FieldType Is GetType(Date) Then
                adoObj.SetDate(f.Name, DateJp.CDate(f.GetValue(Me)))
            ElseIf f.FieldType Is GetType(Boolean) Then
                adoObj.SetBoolean(f.Name, CBool(f.GetValue(Me)))
            End If
        Next
        adoObj.Update()
    End Sub

End Class
