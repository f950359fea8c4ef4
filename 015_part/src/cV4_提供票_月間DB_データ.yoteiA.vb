Option Strict Off
Option Explicit On

Imports FCLib

Partial Public Class cV4_提供票_月間DB_データ

    Public 対象_16_月単位_退院日 As Date
    Public 対象99_時間重複チェック As String

    ''' <summary>
    ''' An option follows its parent row's days (is cleared with them) unless it is billed per month or is itself
    ''' an away-type charge, which takes the parent's place on that day.
    ''' </summary>
    Public Shared Function Isオプション行_親と連動_サービス種類(ByVal iサービス種類 As String, ByVal iCode As String) As Boolean
        If "" = iCode & "" Then Return False
        Dim 不在時の費用 As String() = {cV4_月間スケジュール51_福祉施設.Code外泊時費用, cV4_月間スケジュール51_福祉施設.Code外泊時在宅サービス利用費用,
            cV4_月間スケジュール52_保健施設.Code外泊時費用, cV4_月間スケジュール52_保健施設.Code外泊時在宅サービス利用費用, cV4_月間スケジュール32_認知GH.Code入院時費用,
            cV4_月間スケジュール55_介護医療院.Code外泊時費用, cV4_月間スケジュール55_介護医療院.Code試行的退所サービス費, cV4_月間スケジュール55_介護医療院.Code他科受診時費用}
        Return Array.IndexOf(不在時の費用, iCode) < 0 AndAlso en.スケジュール_算定単位.一月につき <> cV4_請求_基本.算定単位(iサービス種類, iCode, False)
    End Function

    ''' <summary>Which options are also cleared on a 他科受診時費用 day is in no file: none is.</summary>
    Public Shared Function Isオプション行_他科受診時費用と連動_サービス種類(ByVal iサービス種類 As String, ByVal iCode As String) As Boolean
        Return False
    End Function

    Public Function Isオプション行_親と連動(ByVal iCode As String) As Boolean
        Return Isオプション行_親と連動_サービス種類(strサービス種類, iCode)
    End Function
    Public Function Isオプション行_他科受診時費用と連動(ByVal iCode As String) As Boolean
        Return Isオプション行_他科受診時費用と連動_サービス種類(strサービス種類, iCode)
    End Function

    ''' <summary>
    ''' Whether iCode is the 在宅中重度者受入加算 the nursing add-ons of the day call for (as the type-21 row sets it):
    ''' Ⅰ only gives 1, Ⅱ only 2, both 3, neither 4.
    ''' </summary>
    Public Function Isオプション行_短期生活_在宅中重度者受入加算デフォルト値設定(ByVal iCode As String, ByVal i対象日 As Date, ByVal is看護体制加算Ⅰ As Boolean, ByVal is看護体制加算Ⅱ As Boolean) As Boolean
        Return iCode = If(is看護体制加算Ⅰ AndAlso is看護体制加算Ⅱ, cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算３,
            If(is看護体制加算Ⅰ, cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算１,
            If(is看護体制加算Ⅱ, cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算２, cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算４)))
    End Function

    ''' <summary>Attaches the registered non-insurance residence charge of this service type for the room kind; its code ("" when none).</summary>
    Public Function Add付帯サービス_居住費(ByVal i居住の種類 As en.居住の種類) As String
        Dim 詳細 As cデータ_登録_保険外サービス.en居住費または食費_詳細() = {cデータ_登録_保険外サービス.en居住費または食費_詳細.対象外,
            cデータ_登録_保険外サービス.en居住費または食費_詳細.個室, cデータ_登録_保険外サービス.en居住費または食費_詳細.多床室,
            cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室, cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室的多床室}
        If i居住の種類 < 1 OrElse 4 < i居住の種類 Then Return ""
        For Each s As cデータ_登録_保険外サービス In If(mCashManager.mHokengaiService, {})
            If s IsNot Nothing AndAlso s(strサービス種類) AndAlso s._p介護保険の対象_詳細 = 詳細(i居住の種類) Then
                Add付帯サービス(s.課金コード)
                Return s.課金コード
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' A row over 30 days ("30日超" + the name) takes, for the clicked day, the attached services of its row without
    ''' that mark in the resident's source list, as the other rows take them from there.
    ''' </summary>
    Public Sub Add30日超スケジュールの付帯サービスAt提供票日付クリック(ByVal iプランまたは実績 As en.プランまたは実績, ByVal i日付 As Integer, ByVal i利用者 As c利用者_プロパティ)
        If 1 <> InStr(サービスコード名称 & "", "30日超") Then Return
        For Each d As cV4_提供票_月間DB_データ In If(iプランまたは実績 = en.プランまたは実績.実績, i利用者.DB提供票_記録から反映後_リスト, i利用者.DB提供票_部屋情報のみ反映_リスト)
            If d.strサービス種類 <> strサービス種類 OrElse d.FK_事業所 <> FK_事業所 OrElse "30日超" & d.サービスコード名称 <> サービスコード名称 Then Continue For
            For Each c As String In d.Get付帯_サービスコード_リスト
                Add付帯サービス(c)
                Set日付_付帯サービス(iプランまたは実績, i日付, d.Get日付_付帯サービス(iプランまたは実績, i日付, c), c)
            Next
        Next
    End Sub

    ''' <summary>In the actual, a 処遇改善加算 day set in the plan and not in the actual takes the plan's value.</summary>
    Public Sub Add処遇改善加算_予定に存在し実績に無い時()
        For Each c As String In Split(処遇改善加算コードリスト.GetInstance.make処遇改善加算コードリスト(strサービス種類, 対象年月), vbCr)
            If "" = c Then Continue For
            For i As Integer = 1 To 日数
                If 0 < Get日付(en.プランまたは実績.プラン, i, c) AndAlso 0 = Get日付(en.プランまたは実績.実績, i, c) Then Set日付(en.プランまたは実績.実績, i, Get日付(en.プランまたは実績.プラン, i, c), c)
            Next
        Next
    End Sub

    ''' <summary>The row's service is the night-shift reduced one: its name carries "・夜減" (as ServiceCodeManager builds such names).</summary>
    Public ReadOnly Property Is加減算M_夜間勤務条件_減算型 As Boolean
        Get
            Return 0 < InStr(サービスコード名称 & "", "・夜減")
        End Get
    End Property

    ''' <summary>The care level a service name ends in (its last digit): 要支援 for the preventive types; "" when none.</summary>
    Public Shared Function Get要介護度fromサービス名称(ByVal i対象年月 As Integer, ByVal iサービス種類 As String, ByVal iサービス名称 As String) As String
        Dim 末尾 As String = StrConv(Right(Trim(iサービス名称 & ""), 1), VbStrConv.Wide)
        If "" = 末尾 OrElse 0 = InStr("１２３４５", 末尾) Then Return ""
        ' A type is preventive only when it has a home-care counterpart (Is予防サービス種類 also answers True for 51 and the like).
        Dim is予防 As Boolean = Left(iサービス種類, 2) <> cV4_請求_基本.Get予防To居宅_サービス種類(Left(iサービス種類, 2))
        Return If(is予防, "要支援", "要介護") & 末尾
    End Function
End Class
