Imports FCLib

''' <summary>
''' One resident's month in the older billing engine (c請求_基本 rows made from c月間DB_データ schedules), as the
''' 利用票/提供票 and annex prints use it. The resident, the insurance card, the public funds and the burden
''' reductions are read as cV4_請求_利用者情報 reads them. The older engine's schedule tables (T_予定管理_居宅_月間,
''' T_予定管理_月単位情報 and their 実績 and 単位数管理 tables) are not in 施設版's database, so the schedule lists
''' stay empty here and a resident gets no page.
''' </summary>
Public Class c請求_利用者情報

    ''' <summary>A plan row and the actual row of the same service, side by side on the print.</summary>
    Public Class 提供票_予定と実績_マージ後の１行
        Public 予定_提供票, 実績_提供票 As c請求_基本
    End Class

    ''' <summary>Raised by Make別表リスト with the detail and total rows, the funds and the unit management rows.</summary>
    Public Event Notify合計行作成完了(ByRef i別表_合計行リスト As List(Of c請求_基本), ByRef i公費リスト As List(Of c請求_公費情報), ByRef i単位数管理DB_リスト As List(Of c単位数管理DB_データ))

    Public FK_利用者, 氏名, 氏名_フリガナ, 性別 As String
    Public 生年月日, 請求年月_月初, 請求年月_月末 As Date
    Public 保険証情報 As c請求_保険証情報
    Public 公費リスト As New List(Of c請求_公費情報)
    Public 負担額減額リスト As New List(Of c請求_負担額減額)
    Public DB月単位情報_プラン, DB月単位情報_実績 As c請求_月単位情報
    Public DB月間プラン_リスト, DB月間実績_リスト As New List(Of c月間DB_データ)
    Public DB単位数管理プラン_リスト, DB単位数管理実績_リスト As New List(Of c単位数管理DB_データ)
    Public 予定_スケジュールリスト, 実績_スケジュールリスト, 予定_提供票リスト, 実績_提供票リスト As New List(Of c請求_基本)
    Public 予定_別表リスト, 実績_別表リスト As New List(Of c請求_基本)
    Public 表示印刷用_提供票リスト As New List(Of 提供票_予定と実績_マージ後の１行)
    Public 短期系日数_前月までの利用日数, 短期系日数_当月の利用日数 As Integer
    Public 提供票実績報告用_担当者名, ケアマネージャ_氏名, ケアマネージャ_専門員番号 As String
    ' The weekly plan screen's schedules and its 48 activity lines; 施設版's database has no store for them.
    Public DB週間プラン_リスト As New List(Of c週間DB_データ)
    Public DB週間計画書_活動状況リスト(47) As String
    Private mV4 As cV4_請求_利用者情報

    ''' <summary>The resident, the insurance card at the end of the month and the month records.</summary>
    Public Sub InitLoad(ByVal iFK_利用者 As String, ByVal i対象年月日 As Date, ByVal i初期化オプション As en.請求_初期DB読込み_オプション, ByVal is保険外サービスを含める As Boolean)
        FK_利用者 = iFK_利用者
        請求年月_月初 = fc.d日付関係.月初(i対象年月日)
        請求年月_月末 = fc.d日付関係.月末(i対象年月日)
        Dim ym As Integer = fc.d日付関係.西暦YM_Int(請求年月_月初)
        DB月単位情報_プラン = New c請求_月単位情報(iFK_利用者, ym)
        DB月単位情報_実績 = New c請求_月単位情報(iFK_利用者, ym)
        Dim r As cCashRiyosya = mCashManager.Get利用者情報(iFK_利用者)
        If r Is Nothing Then Return
        氏名 = r.Sei & " " & r.Mei : 氏名_フリガナ = r.KanaSei & " " & r.KanaMei : 性別 = r.seibetu : 生年月日 = r.birth
        Dim h As cCashHokensyo = r.GetHokensyoInf(請求年月_月末, True)
        If h Is Nothing Then Return
        ケアマネージャ_氏名 = h.SiteiJigyosyoNo43_Tanto
        c請求_保険証情報.Make保険証情報(保険証情報, 請求年月_月初, h(True), h.syuryoBi(True), h.HokensyaNo, h.HihoNo, h.Yokaigodo, Not h.IsTajigyosyo,
            h.SiteiJigyosyoNo43_Jno, "", h.SiteiJigyosyoNo43_Tanto, h.SiteiJigyosyoNo43_KaisiBi, 0, "", "", h.HokatuJigyosyoNo, "", h.HokatuSemonninNo, 0,
            Left(h.Syuruibetu_ServiceSyurui_1, 2), h.Syuruibetu_GendoGaku_1, Left(h.Syuruibetu_ServiceSyurui_2, 2), h.Syuruibetu_GendoGaku_2, Left(h.Syuruibetu_ServiceSyurui_3, 2), h.Syuruibetu_GendoGaku_3,
            h.SiteikyufuSeigen_KyufuRitu, h.SinseiKubun, Nothing, Nothing, h(False), h.syuryoBi(False), h.hyojiKaisiBi, h.hyojiSyuryoBi, h.NinteiBi)
    End Sub

    ''' <summary>The public funds of the month, as cV4_請求_利用者情報.Make公費情報 reads them.</summary>
    Public Sub Make公費情報(ByVal i対象年月日 As Date)
        v4.Make公費情報(i対象年月日)
        公費リスト = v4.公費リスト
    End Sub

    ''' <summary>The burden reductions of the month, as cV4_請求_利用者情報.Make負担額減額 reads them.</summary>
    Public Sub Make負担額減額(ByVal i対象年月日 As Date)
        v4.Make負担額減額(i対象年月日)
        負担額減額リスト = v4.負担額減額リスト
    End Sub

    Private ReadOnly Property v4 As cV4_請求_利用者情報
        Get
            If mV4 Is Nothing Then mV4 = New cV4_請求_利用者情報 With {.FK_利用者 = FK_利用者, .請求年月_月初 = 請求年月_月初, .保険証情報 = 保険証情報}
            Return mV4
        End Get
    End Property

    ''' <summary>A copy sharing the loaded data (not the listeners); its schedule lists are replaced, not emptied, so the original keeps its own.</summary>
    Public Shared Function Clone(ByVal i元 As c請求_利用者情報) As c請求_利用者情報
        Dim c As c請求_利用者情報 = CType(i元.MemberwiseClone, c請求_利用者情報)
        c.Notify合計行作成完了Event = Nothing  ' the copy's own listeners only
        Return c
    End Function

    Public Sub Clearスケジュール情報()
        予定_スケジュールリスト = New List(Of c請求_基本) : 実績_スケジュールリスト = New List(Of c請求_基本)
        予定_提供票リスト = New List(Of c請求_基本) : 実績_提供票リスト = New List(Of c請求_基本)
        予定_別表リスト = New List(Of c請求_基本) : 実績_別表リスト = New List(Of c請求_基本)
        表示印刷用_提供票リスト = New List(Of 提供票_予定と実績_マージ後の１行)
    End Sub

    Private Function スケジュール(ByVal iプランまたは実績 As en.プランまたは実績) As List(Of c請求_基本)
        Return If(iプランまたは実績 = en.プランまたは実績.実績, 実績_スケジュールリスト, 予定_スケジュールリスト)
    End Function

    ''' <summary>Adds the schedule as a billing row of its office, counted on its days.</summary>
    Public Sub Makeサービス種類別スケジュール_リスト追加(ByVal i月単位 As c請求_月単位情報, ByVal i月間 As c月間DB_データ, ByVal iプランまたは実績 As en.プランまたは実績)
        Dim j As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(i月間.対象_FK_サービス事業者)
        Dim 行 As New c請求_基本(i月間.更新キー, i月間.対象_FK_サービス事業者, j.事業所番号, j.地域区分, j.事業区分, i月間.表示用_事業所名_略称, i月間.表示用_事業所名_略称, i月間.表示用_事業所名_略称,
                                "", "", i月間.表示用_事業所TEL, "", 0, False, "", i月間.対象_サービス種類)
        行.サービスコード = i月間.対象_サービスコード
        c請求_基本.Add明細行_日付リスト(行, i月間.サービス開始日時, i月間.サービス終了日時, Integer.MinValue, 公費リスト)
        スケジュール(iプランまたは実績).Add(行)
    End Sub

    Public Sub Makeサービス種類別単位数リスト初期化(ByVal i月間リスト As List(Of c月間DB_データ), ByVal i月単位 As c請求_月単位情報, ByVal io単位数管理リスト As List(Of c単位数管理DB_データ))
        c単位数管理DB_データ.Makeサービス種類別単位数リスト_初期化(i月間リスト, i月単位, io単位数管理リスト)
    End Sub

    Public Sub Make提供票リスト(ByVal iソート順 As en.ソート_請求_基本, ByVal iプランまたは実績 As en.プランまたは実績)
        Dim o As New List(Of c請求_基本)
        c請求_基本.Make提供票(iソート順, スケジュール(iプランまたは実績), o, 公費リスト)
        If iプランまたは実績 = en.プランまたは実績.実績 Then 実績_提供票リスト = o Else 予定_提供票リスト = o
    End Sub

    ''' <summary>The detail rows then the total rows of the month; Notify合計行作成完了 gets them all.</summary>
    Public Function Make別表リスト(ByVal iプランまたは実績 As en.プランまたは実績, ByVal is日付順ソート As Boolean) As List(Of c請求_基本)
        Dim 提供票 As List(Of c請求_基本) = If(iプランまたは実績 = en.プランまたは実績.実績, 実績_提供票リスト, 予定_提供票リスト)
        Dim 単位数 As List(Of c単位数管理DB_データ) = If(iプランまたは実績 = en.プランまたは実績.実績, DB単位数管理実績_リスト, DB単位数管理プラン_リスト)
        Dim is自社 As Boolean = 保険証情報 IsNot Nothing AndAlso 保険証情報.Is自社の利用者
        Dim 給付率 As Double = If(保険証情報 Is Nothing, 0, 保険証情報.制限給付率)
        Dim 限度額 As Integer = If(保険証情報 Is Nothing, 0, 保険証情報.月内_最高支給限度額)
        Dim 種類別 As New Dictionary(Of String, Integer)
        For Each s As String In mCashManager.mServiceSyuruiCodeWithHokengai
            種類別(Left(s, 2)) = Integer.MinValue
        Next
        If 保険証情報 IsNot Nothing Then
            With 保険証情報
                If "" <> .種類別制限給付サービス種類1 & "" Then 種類別(.種類別制限給付サービス種類1) = .種類別制限給付単位数1
                If "" <> .種類別制限給付サービス種類2 & "" Then 種類別(.種類別制限給付サービス種類2) = .種類別制限給付単位数2
                If "" <> .種類別制限給付サービス種類3 & "" Then 種類別(.種類別制限給付サービス種類3) = .種類別制限給付単位数3
            End With
        End If
        Dim isH As Boolean = 保険証情報 IsNot Nothing AndAlso "H" = Left(保険証情報.被保険者番号 & "", 1)
        Dim ret As New List(Of c請求_基本)
        c請求_基本.Make別表(en.別表_集計タイプ.明細行_事業所サービスコード別, 提供票, ret, is自社, 給付率, 限度額, 公費リスト, 種類別, 単位数, isH)
        Dim 合計 As New List(Of c請求_基本)
        c請求_基本.Make別表(en.別表_集計タイプ.合計行_事業所サービス種類別, ret, 合計, is自社, 給付率, 限度額, 公費リスト, 種類別, 単位数, isH)
        ret.AddRange(合計)
        RaiseEvent Notify合計行作成完了(ret, 公費リスト, 単位数)
        Return ret
    End Function

    ''' <summary>Pairs each plan row with the actual row of the same service (Equals_提供票); a row without a partner gets an empty one of its type.</summary>
    Public Sub 提供票データリスト_マージ()
        表示印刷用_提供票リスト = New List(Of 提供票_予定と実績_マージ後の１行)
        Dim 残り As New List(Of c請求_基本)(実績_提供票リスト)
        For Each p As c請求_基本 In 予定_提供票リスト
            Dim a As c請求_基本 = 残り.FirstOrDefault(Function(x) p.Equals_提供票(x))
            If a IsNot Nothing Then 残り.Remove(a) Else a = 空行(p)
            表示印刷用_提供票リスト.Add(New 提供票_予定と実績_マージ後の１行 With {.予定_提供票 = p, .実績_提供票 = a})
        Next
        For Each a As c請求_基本 In 残り
            表示印刷用_提供票リスト.Add(New 提供票_予定と実績_マージ後の１行 With {.予定_提供票 = 空行(a), .実績_提供票 = a})
        Next
    End Sub
    Private Shared Function 空行(ByVal i行 As c請求_基本) As c請求_基本
        Return New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, False, "", i行.サービス種類)
    End Function

    ''' <summary>Totals of the total rows (units by service type, limits, amounts); detail rows are not counted.</summary>
    Public Sub Sum単位数_金額(ByVal iリスト As List(Of c請求_基本), ByRef oサービス種類別保険対象外単位数() As Integer, ByRef o単位数管理DB_リスト As List(Of c単位数管理DB_データ),
            ByRef o利用分 As Integer, ByRef o種類超 As Integer, ByRef o種類内 As Integer, ByRef o区分超 As Integer, ByRef o区分内 As Integer, ByRef o区分対象外 As Integer,
            ByRef o費用総額 As Integer, ByRef o保険 As Integer, ByRef o公費 As Integer, ByRef o利用者 As Integer, ByRef o全額自費 As Integer, ByVal is特地加算行を対象とする As Boolean)
        o利用分 = 0 : o種類超 = 0 : o種類内 = 0 : o区分超 = 0 : o区分内 = 0 : o区分対象外 = 0 : o費用総額 = 0 : o保険 = 0 : o公費 = 0 : o利用者 = 0 : o全額自費 = 0
        For Each r As c請求_基本 In iリスト
            If Not r.Is合計行 OrElse (r.Is特地加算行 AndAlso Not is特地加算行を対象とする) Then Continue For
            o利用分 += r.公費含むサービス単位数_金額(0)
            o種類超 += r.種類支給限度基準を超える単位数 : o種類内 += r.公費含む種類支給限度基準内単位数(0)
            o区分超 += r.区分支給限度基準を超える単位数 : o区分内 += r.公費含む区分支給限度基準内単位数(0) : o区分対象外 += r.公費含む区分支給限度対象外_単位数(0)
            o費用総額 += r.費用総額 : o保険 += r.保険給付額 : o公費 += r.公費請求額.Sum : o利用者 += r.利用者負担額_保険対象分 : o全額自費 += r.利用者負担額_全額自費分
            Dim t As Integer = fc.ToInt(r.サービス種類, False)
            If oサービス種類別保険対象外単位数 IsNot Nothing AndAlso 0 <= t AndAlso t <= UBound(oサービス種類別保険対象外単位数) Then oサービス種類別保険対象外単位数(t) += r.公費含む区分支給限度対象外_単位数(0)
        Next
    End Sub

    ''' <summary>The key pages of a resident are ordered by: (support centre,) name kana or insured number.</summary>
    Public Function Get利用提供票印刷時ソートキー(ByVal iソート順 As en.印刷_ソート順) As String
        Dim 被保 As String = If(保険証情報 Is Nothing, "", 保険証情報.被保険者番号 & "")
        Dim 包括 As String = If(保険証情報 Is Nothing, "", 保険証情報.月末の包括支援センター_FK_事業所番号 & "")
        Select Case iソート順
            Case en.印刷_ソート順.被保険者番号順 : Return 被保 & "_" & FK_利用者
            Case en.印刷_ソート順.包括支援センター優先_被保険者番号順 : Return 包括 & "_" & 被保 & "_" & FK_利用者
            Case en.印刷_ソート順.包括支援センター優先_氏名順 : Return 包括 & "_" & 氏名_フリガナ & "_" & FK_利用者
        End Select
        Return 氏名_フリガナ & "_" & FK_利用者
    End Function
End Class
