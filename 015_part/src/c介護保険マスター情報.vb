' Holds one care-insurance master entry for a service: its service type, start date, care level,
' providing office and the staffing and deduction flags used with it. The parameterized
' constructor checks its inputs and resolves the office, either from the given office cache or
' from the company's own office for that service type. It then fills each unset flag from
' cCashJigyosyo lookups keyed by service type and the start date's year-month. ToString renders
' these values as a one-line summary.
Imports FCLib
Imports FCLib.cCash_CT

Public Class c介護保険マスター情報
    '1.基本項目------------------------------------------
    Public Property _wエラー_介護保険マスター As String
    Public Property _pサービスコード As String        ';マスター型の項目を宣言 ■保険外項目の場合 nothing
    Public Property _pサービス名称 As String        ';マスター型の項目を宣言 ■保険外項目の場合 nothing
    Public Property _pサービス種類 As Integer

    Public Property _pサービス開始日時 As Date
    Public Property _pサービス終了日時 As Date   '■保険外項目の場合,入力値

    ''' <summary>
    ''' Filled only by the constructor, from the office cache's key.
    ''' </summary>
    Private Property _pFK_事業所 As String       ';事業所id    ■保険外項目の場合 介護事業所を入力
    Private Property _p事業所番号 As String
    Private Property _p事業所名 As String


    'スケジュール管理利用確認
    Public Property _pM30日超スケジュール As Boolean    ';更新 y or 未入力 から n へは設定不可　at ファイアバード、エクセル

    '減算　対象・非対象
    Public Property _pM減算区分 As String                    ';更新 y or 未入力 から n へは設定不可　at ファイアバード、エクセル

    Public Property _pM要介護度 As String
    Public Property _pM居住の種類 As cCashJigyosyo.en部屋タイプ
    Public Property _pM施設区分 As String                   ';初期区分と同じ ■マスタ新規作成時は更新不可と
    Public Property _pM人員区分 As String
    Public Property _pM夜勤減 As String
    Public Property _pMユニット体制未整備 As String


    Sub New()

    End Sub
    Sub New(iサービス種類 As Integer, iサービス開始日時 As Date, i要介護度 As String, Optional i事業所キャッシュ As cCashJigyosyo = Nothing, Optional i減算区分 As String = Nothing, Optional i夜勤減 As String = Nothing, Optional iユニットケア体制 As String = Nothing, Optional i人員区分 As String = Nothing)
        ' Both asserts run before any assignment, so a service type of zero or less, or an empty
        ' care level, stops construction.
        fc._Assert(0 < iサービス種類, "サービス種類 未設定")
        fc._Assert("" <> i要介護度, "要介護度 未設定")
        _pサービス種類 = iサービス種類

        _pサービス開始日時 = iサービス開始日時
        _pM要介護度 = i要介護度
        If i事業所キャッシュ Is Nothing Then
            'イベント遡及に対応した事業所マスタキャッシュによるものを使用
            i事業所キャッシュ = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(iサービス種類))
            ' An empty key means no own office is defined for this service type.
            fc._Assert("" <> i事業所キャッシュ.PK_サービス事業者, "自社事業所が未定義 サービス種類(" & iサービス種類 & ")")
        End If
        _pFK_事業所 = i事業所キャッシュ.PK_サービス事業者
        _p事業所番号 = i事業所キャッシュ.事業所番号
        _p事業所名 = i事業所キャッシュ.GetKobetuMeisyo(iサービス種類)
        ' The property is still unset here, and VB string equality treats Nothing as empty, so the
        ' lookup runs using the current room type.
        If "" = _pM施設区分 Then
            _pM施設区分 = cCashJigyosyo.f_Get施設区分_自社サービス種類別(iサービス種類, _pM居住の種類)
        End If
        ' An omitted argument is Nothing and also equals "", so the deduction class is then
        ' derived from the start date's year-month.
        If "" = i減算区分 Then
            _pM減算区分 = cCashJigyosyo.f_Get実績事象優先_職員欠員(iサービス種類, fc.d日付関係.西暦YM_Int(iサービス開始日時), Nothing)
        Else
            _pM減算区分 = i減算区分
        End If

        ' The staffing class is derived only in these two editions; otherwise it stays unset.
        If fc.Is老健版 OrElse fc.Is介護医療院版 Then
            If "" = _pM人員区分 Then
                _pM人員区分 = cCashJigyosyo.f_Get人員区分_自社サービス種類別(iサービス種類, _pM居住の種類)
            End If
        End If
        If "" = _pM夜勤減 Then
            _pM夜勤減 = cCashJigyosyo.f_Get実績事象優先_夜勤減(iサービス種類, fc.d日付関係.西暦YM_Int(_pサービス開始日時), Nothing)
        End If
        If "" = _pMユニット体制未整備 Then
            _pMユニット体制未整備 = cCashJigyosyo.f_Get実績事象優先_ユニットケア体制未整備(iサービス種類, fc.d日付関係.西暦YM_Int(_pサービス開始日時), Nothing)
        End If

    End Sub

    Public Overrides Function ToString() As String
        Dim result As String = ""
        ' The service type appears both as a number and as its short name.
        result = String.Format("{0}:{1} 介護度({2}) 事業所【{3}{4} {5} 施設<{6}> 減算<{7}>】 ベッド:{8}", Me._pサービス種類, cV4_請求_基本.Getサービス種類名称(Me._pサービス種類, en.Getサービス種類名称_オプション.短縮名), Me._pM要介護度, Me._pFK_事業所, Me._p事業所番号, Me._p事業所名, Me._pM施設区分, Me._pM減算区分, Me._pM居住の種類.ToString)
        Return result
    End Function
End Class
