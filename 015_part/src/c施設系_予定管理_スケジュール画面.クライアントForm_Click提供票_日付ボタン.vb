' Handles a click on a day button of the provision sheet (提供票) grid for the selected resident: the
' action either opens a balloon for that day or sets that day's count on the matching monthly
' schedule row, to 1 or, for the delete action, to 0. The clicked entry is found in
' m請求計算情報.提供票_月間スケジュールリスト by update key and service code, and the change is written into the
' matching DB提供票_月間_リスト row in plan or actual mode. A main row also pulls in its linked add-ons
' and attached services. An option row cascades to related options and meal or residence charges,
' and for absence-type codes it clears the codes that conflict with it. Discharge-related
' additions removed on the way are reported in one message box. After any change, incompatible
' same-day entries are cleared, billing is recalculated and the sheet and unit lists are redrawn.
Option Strict Off
Option Explicit On

Imports FCLib
Imports VB = Microsoft.VisualBasic
Imports en居住の種類 = 施設版.c利用者_プロパティ.enum居住の種類

Partial Public Class c施設系_予定管理_スケジュール画面
    Inherits c画面_基本_利用者リストあり

#Region " 提供票 "

#Region " 提供票_日付ボタン "
    '****************************************************************
    '
    '   ▲▲▲画面表示、吹き出し表示等で、自動でそのサービスを算定した場合の反映漏れにご注意ください▲▲▲
    '                → Check請求計算関連修正漏れ__自動算定時_予定再計算_吹き出し画面_を参照
    '
    '   ▲▲▲追加変更を行った場合、[提供票_日付ボタン_按分時_月間スケジュール共通処理]へ日付クリアは要移行▲▲▲
    '
    '****************************************************************
    Private Sub クライアントForm_Click提供票_日付ボタン(ByVal sender As Object, ByVal clickObj As cV4_提供票_画面や印刷など, ByVal click日付 As Integer, ByVal action As 施設版.en.提供票_日付ボタン)

        ' Set to True only when a matching DB row was actually changed; it gates the recalculation
        ' and redraw at the end, so a balloon click or an unmatched click never triggers them.
        Dim Flag As Boolean = False

        ' Collects the display names of discharge-related additions that were cleared because an
        ' other-department consultation cost was set on the same day; they are shown together in
        ' one message after the loop.
        Dim List退所時指導加算リスト As New List(Of String)

        ' A row is identified by the pair of update key and service code, because a main row and
        ' its option rows share the same update key.
        Dim sWMY As String = clickObj.更新キー
        ' First day of the target month; it is combined with the clicked day number to build the
        ' real calendar date.
        Dim dtMonth As Date = fc.d日付関係.西暦YM_Int2Date月初(clickObj.対象年月)
        ' Only the first entry matching key and service code is handled: every path that reaches
        ' the end of this If leaves the loop through the Exit For after it.
        For Each clickObjおよび関連加算 As cV4_請求_基本 In m請求計算情報.提供票_月間スケジュールリスト
            If clickObjおよび関連加算.更新キー = sWMY AndAlso clickObjおよび関連加算.サービスコード = clickObj.サービスコード Then
                ' Value written into the clicked day. It is 1 when setting and 0 for the delete
                ' action, and later branches test it to tell setting from clearing.
                Dim 天数カウントアップ As Integer = 1
                If 施設版.en.提供票_日付ボタン.削除 = action Then
                    天数カウントアップ = 0
                End If

                ' Main schedule rows and option (add-on) rows follow different paths; option rows
                ' are handled in the Else branch further down.
                If Not clickObjおよび関連加算.Isオプション行 Then
                    '通常の処理

                    If 施設版.en.提供票_日付ボタン.吹き出し表示 = action Then
                        ' The action is stored before the balloon opens, so code reacting to the
                        ' balloon can see that it came from a day-button right click.
                        mAction日付を右クリック = action
                        Dim obj As New c表示用スケジュール_共通
                        Dim プランまたは実績 As FCLib.en.プランまたは実績 = 予定または実績モード
                        ' Builds the clicked calendar date, e.g. target month with click日付 15
                        ' gives the 15th of that month.
                        Dim targetDate As Date = VB.DateSerial(VB.Year(dtMonth), VB.Month(dtMonth), click日付)
                        With obj
                            .更新キー = clickObj.更新キー
                            ' A period-type schedule covers the whole clicked day, from midnight
                            ' to 23:59:59; other schedules take the start and end times shown on
                            ' the clicked row.
                            If .Is期間あり_スケジュール Then
                                .サービス開始日時 = targetDate
                                .サービス終了日時 = DateJp.CDate(fc.d日付関係.西暦YMD(.サービス開始日時) & " 23:59:59")
                            Else
                                .サービス開始日時 = DateJp.CDate(fc.d日付関係.西暦YMD(targetDate) & " " & clickObj.開始時間)
                                .サービス終了日時 = DateJp.CDate(fc.d日付関係.西暦YMD(.サービス開始日時) & " " & clickObj.終了時間)
                            End If
                            .対象_サービス種類 = clickObj.サービス種類
                            .サービスコード = clickObj.サービスコード
                            .サービスコード名称 = clickObj.サービス名称
                            .width = 1
                            .height = 1
                        End With
                        ' The balloon reuses the monthly-schedule balloon with a 1×1 block. The
                        ' method then leaves without changing data or setting Flag, so no
                        ' recalculation happens for this action.
                        Show吹き出し_月間スケジュール(Nothing, obj, Nothing, プランまたは実績)
                        Run.提供票日付ボタンの吹き出し表示 = 施設版.en.提供票_日付ボタン.吹き出し表示
                        Exit Sub
                    End If

                    ' Locates the stored monthly row that owns the clicked entry; only this row's
                    ' day is changed, then the search stops.
                    For Each 主対象サービス As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                        If clickObjおよび関連加算.更新キー = 主対象サービス.更新キー Then

                            ' On delete only, warning messages are shown for additions tied to
                            ' this day before the day is cleared; the oral-function message
                            ' applies only to facility-type schedules.
                            If 0 = 天数カウントアップ Then
                                '2010/10/14 削除のとき実行
                                Dim bMsg30OFF As Boolean = False
                                Dim bMsg120OFF As Boolean = False
                                If 主対象サービス.Is施設系スケジュール Then
                                    s_reset口腔機能維持管理XX加算_メッセージ表示(m請求計算情報.DB提供票_月間_リスト, click日付, True, bMsg30OFF, bMsg120OFF)
                                End If

                                s_reset月1回算定加算_削除時メッセージ表示(m請求計算情報.DB提供票_月間_リスト, click日付, True, Nothing)
                            End If
                            ' The day count goes into the plan columns or the actual columns
                            ' depending on the current screen mode; Get日付 and the calls below read
                            ' the same mode.
                            If 予定または実績モード = FCLib.en.プランまたは実績.プラン Then
                                主対象サービス.Set予定_日付(click日付, 天数カウントアップ)
                            Else
                                主対象サービス.Set実績_日付(click日付, 天数カウントアップ)
                            End If

                            ' Picks the monthly summary that matches the mode; it is passed to the
                            ' add-on setter so defaults follow that month's settings. The last
                            ' argument there is True when the overnight-stay cost is already set
                            ' on this day.
                            Dim db月単位 As cV4_請求_月単位情報 = m請求計算情報.DB月単位情報_プラン
                            If Is実績 Then
                                db月単位 = m請求計算情報.DB月単位情報_実績
                            End If
                            '短期入所生活介護に付帯するスケジュールもここで処理する(デフォルト値設定などで日付が立てば問題になるため)
                            m利用者_プロパティ.s_Set加減算オプションと付帯サービス_提供票画面で日付ボタンクリック時に元ネタから(予定または実績モード, 主対象サービス, click日付, db月単位, 1 = 主対象サービス.Get日付(予定または実績モード, click日付, cV4_月間スケジュール51_福祉施設.Code外泊時費用), False)
                            主対象サービス.Add30日超スケジュールの付帯サービスAt提供票日付クリック(予定または実績モード, click日付, m利用者_プロパティ)

                            主対象サービス.Add処遇改善加算_予定に存在し実績に無い時()
                            ' The multi-bed reason is added only in actual mode, when the plan has
                            ' it and the actual does not.
                            If 予定または実績モード = FCLib.en.プランまたは実績.実績 Then
                                主対象サービス.Add多床室_適用理由_予定に存在し実績に無い時()
                            End If

                            ' Marks that data changed, so the recalculation at the end runs.
                            Flag = True

                            Exit For
                        End If
                    Next

                    ' For a schedule longer than 30 days, every other monthly row has its day
                    ' cleared, including all its option and attached codes. This keeps the long
                    ' stay from overlapping other services on the clicked day.
                    If clickObjおよび関連加算.Is30日超スケジュール Then
                        For Each 主対象サービス As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                            ' Rows with the same update key are skipped, so the row just set is
                            ' not cleared again.
                            If clickObjおよび関連加算.更新キー <> 主対象サービス.更新キー Then
                                Dim 計画または実 As FCLib.en.プランまたは実績 = FCLib.en.プランまたは実績.プラン
                                If Is実績 Then
                                    計画または実 = FCLib.en.プランまたは実績.実績
                                End If

                                主対象サービス.Set日付(計画または実, click日付, 0, "")
                                ' An empty service code in the first Set日付 call addresses the
                                ' row's main day; the loop then clears each option code on that
                                ' row.
                                Dim 外泊時費用などオプション As String
                                For Each 外泊時費用などオプション In 主対象サービス.Getオプション_サービスコード_リスト
                                    主対象サービス.Set日付(計画または実, click日付, 0, 外泊時費用などオプション)
                                Next
                                ' Attached services (付帯) have their own day storage and need
                                ' Set日付_付帯サービス rather than Set日付.
                                For Each 外泊時費用などの付帯 As String In 主対象サービス.Get付帯_サービスコード_リスト(False)
                                    主対象サービス.Set日付_付帯サービス(計画または実, click日付, 0, 外泊時費用などの付帯)
                                Next
                            End If
                        Next
                    End If

                Else
                    ' Option-row path: the owning main row is found by update key, and the
                    ' option's own service code is the one whose day is changed.
                    For Each 主対象サービス As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                        If clickObjおよび関連加算.更新キー = 主対象サービス.更新キー Then
                            ' These two additions hold a count per day instead of a flag, so each
                            ' click cycles the stored value by one.
                            If 請求Utility.Is療養食加算(clickObjおよび関連加算.strサービス種類, clickObjおよび関連加算.サービスコード) OrElse 請求Utility.Is配置医師緊急時対応算(clickObjおよび関連加算.intサービス種類, clickObjおよび関連加算.サービスコード) Then
                                Dim val As Integer
                                val = 天数カウントアップ

                                ' The current value is read first so the click advances it: 0→1,
                                ' 1→2, 2→3, and 3 wraps to 0 because 4 exceeds the limit.
                                val = 主対象サービス.Get日付(予定または実績モード, click日付, clickObjおよび関連加算.サービスコード)
                                val = val + 1
                                If val > 3 Then
                                    val = 0
                                End If
                                主対象サービス.Set日付(予定または実績モード, click日付, val, clickObjおよび関連加算.サービスコード)
                            Else
                                主対象サービス.Set日付(予定または実績モード, click日付, 天数カウントアップ, clickObjおよび関連加算.サービスコード)
                            End If

                            ' Option changes also require recalculation at the end.
                            Flag = True

                            ' This cascade applies only in the 特養 edition, and not when the
                            ' PropIni_ flag tested here is set.
                            If fc.Is特養版 AndAlso Not PropIni_.Isあさひ荘_老健or特養 Then
                                ' Only short-stay daily care rows (service type 21) have the
                                ' nursing-system and in-home severe-care acceptance additions
                                ' handled below.
                                If 21 = 主対象サービス.intサービス種類 Then
                                    If (cV4_月間スケジュール21_短期生活.Code看護体制加算Ⅰ = clickObjおよび関連加算.サービスコード OrElse cV4_月間スケジュール21_短期生活.Code看護体制加算Ⅱ = clickObjおよび関連加算.サービスコード) AndAlso _
                                        ((0 < 主対象サービス.Get日付(予定または実績モード, click日付, cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算１)) OrElse _
                                        (0 < 主対象サービス.Get日付(予定または実績モード, click日付, cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算２)) OrElse _
                                        (0 < 主対象サービス.Get日付(予定または実績モード, click日付, cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算３)) OrElse _
                                        (0 < 主対象サービス.Get日付(予定または実績モード, click日付, cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算４))) Then
                                        ' Result of the default-value check for one acceptance
                                        ' code; it is written back as 1 or 0.
                                        Dim bTemp As Boolean


                                        ' Only the four acceptance codes are processed; every
                                        ' other option code is skipped.
                                        For Each オプション行コード As String In 主対象サービス.Getオプション_サービスコード_リスト
                                            If (cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算１ = オプション行コード OrElse _
                                cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算２ = オプション行コード OrElse _
                                cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算３ = オプション行コード OrElse _
                                cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算４ = オプション行コード) Then
                                            Else
                                                Continue For
                                            End If

                                            ' Only options that move together with their parent
                                            ' row are recomputed; independent options keep their
                                            ' stored value.
                                            If clickObjおよび関連加算.Isオプション行_親と連動(オプション行コード) Then

                                                ' Reads which nursing-system variant is active on
                                                ' the clicked day; these flags choose which
                                                ' acceptance addition gets the default.
                                                Dim b看護体制加算Ⅰ2 As Boolean = 主対象サービス.Is加減算_看護体制加算Ⅰ2(予定または実績モード, click日付)
                                                Dim b看護体制加算Ⅱ2 As Boolean = 主対象サービス.Is加減算_看護体制加算Ⅱ2(予定または実績モード, click日付)
                                                ' When the edition's service type is 54, the
                                                ' variant-1 checks replace the variant-2 checks.
                                                If 54 = fc.特養版_サービス種類 Then
                                                    '個々カスタマイズとりあえずここ
                                                    b看護体制加算Ⅰ2 = 主対象サービス.Is加減算_看護体制加算Ⅰ1(予定または実績モード, click日付)
                                                    b看護体制加算Ⅱ2 = 主対象サービス.Is加減算_看護体制加算Ⅱ1(予定または実績モード, click日付)
                                                End If
                                                ' The real date is rebuilt from the target month and
                                                ' clicked day, because the default rule depends on
                                                ' the date.
                                                bTemp = 主対象サービス.Isオプション行_短期生活_在宅中重度者受入加算デフォルト値設定(オプション行コード, fc.d日付関係.西暦YM_Int2Date日指定(clickObj.対象年月, click日付), _
                                                    b看護体制加算Ⅰ2, _
                                                    b看護体制加算Ⅱ2)

                                                主対象サービス.Set日付(予定または実績モード, click日付, IIf(bTemp, 1, 0), オプション行コード)

                                            End If
                                        Next

                                    ElseIf cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算１ = clickObjおよび関連加算.サービスコード OrElse _
                                    cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算２ = clickObjおよび関連加算.サービスコード OrElse _
                                    cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算３ = clickObjおよび関連加算.サービスコード OrElse _
                                    cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算４ = clickObjおよび関連加算.サービスコード Then
                                        ' When an acceptance addition itself is clicked, the other
                                        ' acceptance codes are recomputed only if the click turned
                                        ' it on; turning it off leaves them as they are.
                                        If 0 < 主対象サービス.Get日付(予定または実績モード, click日付, clickObjおよび関連加算.サービスコード) Then
                                            Dim bTemp As Boolean
                                            ' Same recompute as in the nursing-addition branch
                                            ' above, applied to each parent-linked acceptance
                                            ' code.
                                            For Each オプション行コード As String In 主対象サービス.Getオプション_サービスコード_リスト
                                                If (cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算１ = オプション行コード OrElse _
                                    cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算２ = オプション行コード OrElse _
                                    cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算３ = オプション行コード OrElse _
                                    cV4_月間スケジュール21_短期生活.Code在宅中重度者受入加算４ = オプション行コード) Then
                                                Else
                                                    Continue For
                                                End If
                                                If clickObjおよび関連加算.Isオプション行_親と連動(オプション行コード) Then

                                                    Dim b看護体制加算Ⅰ2 As Boolean = 主対象サービス.Is加減算_看護体制加算Ⅰ2(予定または実績モード, click日付)
                                                    Dim b看護体制加算Ⅱ2 As Boolean = 主対象サービス.Is加減算_看護体制加算Ⅱ2(予定または実績モード, click日付)
                                                    If 54 = fc.特養版_サービス種類 Then
                                                        '個々カスタマイズとりあえずここ
                                                        b看護体制加算Ⅰ2 = 主対象サービス.Is加減算_看護体制加算Ⅰ1(予定または実績モード, click日付)
                                                        b看護体制加算Ⅱ2 = 主対象サービス.Is加減算_看護体制加算Ⅱ1(予定または実績モード, click日付)
                                                    End If
                                                    bTemp = 主対象サービス.Isオプション行_短期生活_在宅中重度者受入加算デフォルト値設定(オプション行コード, fc.d日付関係.西暦YM_Int2Date日指定(clickObj.対象年月, click日付), _
                                                        b看護体制加算Ⅰ2, _
                                                        b看護体制加算Ⅱ2)
                                                    主対象サービス.Set日付(予定または実績モード, click日付, IIf(bTemp, 1, 0), オプション行コード)
                                                End If
                                            Next

                                        End If
                                    End If
                                End If
                            End If


                            ' Absence-type codes: overnight stay, in-home service during overnight
                            ' stay, trial discharge, other-department consultation, and
                            ' hospitalization for group homes (types 32 and 37). Setting one of
                            ' these changes what else may be billed on that day.
                            If clickObjおよび関連加算.サービスコード = cV4_月間スケジュール51_福祉施設.Code外泊時費用 OrElse (clickObjおよび関連加算.intサービス種類 = 52 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール52_保健施設.Code外泊時在宅サービス利用費用) OrElse _
                                (clickObjおよび関連加算.intサービス種類 = fc.特養版_サービス種類 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール51_福祉施設.Code外泊時在宅サービス利用費用) OrElse _
                                (clickObjおよび関連加算.intサービス種類 = 55 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール55_介護医療院.Code試行的退所サービス費) OrElse _
                                (clickObjおよび関連加算.intサービス種類 = 55 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール55_介護医療院.Code他科受診時費用) OrElse _
                                (clickObjおよび関連加算.intサービス種類 = 32 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール32_認知GH.Code入院時費用) OrElse _
                                (clickObjおよび関連加算.intサービス種類 = 37 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール32_認知GH.Code入院時費用) Then
                                ' When setting, options and attached charges that cannot coexist
                                ' with the absence are cleared. When deleting, only attached
                                ' services are cleared, in the ElseIf further down.
                                If 1 = 天数カウントアップ Then
                                    ' An other-department consultation day still needs the normal
                                    ' add-ons and attached services, so the setter is called here
                                    ' with True as its last argument.
                                    If clickObjおよび関連加算.intサービス種類 = 55 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール55_介護医療院.Code他科受診時費用 Then
                                        Dim db月単位 As cV4_請求_月単位情報 = m請求計算情報.DB月単位情報_プラン
                                        If Is実績 Then
                                            db月単位 = m請求計算情報.DB月単位情報_実績
                                        End If
                                        '短期入所生活介護に付帯するスケジュールもここで処理する(デフォルト値設定などで日付が立てば問題になるため)
                                        m利用者_プロパティ.s_Set加減算オプションと付帯サービス_提供票画面で日付ボタンクリック時に元ネタから(予定または実績モード, 主対象サービス, click日付, db月単位, 1 = 主対象サービス.Get日付(予定または実績モード, click日付, cV4_月間スケジュール51_福祉施設.Code外泊時費用), True)
                                    End If
                                    ' Walks the clicked row's option codes but writes each change
                                    ' into the owning main row.
                                    For Each 外泊時費用などオプション As String In clickObjおよび関連加算.Getオプション_サービスコード_リスト

                                        ' The clicked code itself was already set above and must
                                        ' not be cleared here.
                                        If clickObjおよび関連加算.サービスコード = 外泊時費用などオプション Then
                                            Continue For
                                        ElseIf clickObjおよび関連加算.Isオプション行_親と連動(外泊時費用などオプション) Then
                                            ' For other-department consultation in the 介護医療院
                                            ' edition, a parent-linked option is cleared only if
                                            ' it is also linked to that cost; other linked options
                                            ' are left alone.
                                            If fc.Is介護医療院版 Then
                                                If clickObjおよび関連加算.intサービス種類 = 55 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール55_介護医療院.Code他科受診時費用 Then
                                                    If clickObjおよび関連加算.Isオプション行_他科受診時費用と連動(外泊時費用などオプション) Then

                                                    Else
                                                        Continue For
                                                    End If
                                                End If
                                            End If

                                        Else
                                            ' Overnight-stay cost and in-home service during
                                            ' overnight stay exclude each other on the same day,
                                            ' for both 特養 and type-52 facilities, so setting one
                                            ' clears the other.
                                            If (clickObjおよび関連加算.intサービス種類 = fc.特養版_サービス種類 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール51_福祉施設.Code外泊時費用 AndAlso 外泊時費用などオプション = cV4_月間スケジュール51_福祉施設.Code外泊時在宅サービス利用費用) OrElse _
                                             (clickObjおよび関連加算.intサービス種類 = 52 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール52_保健施設.Code外泊時費用 AndAlso 外泊時費用などオプション = cV4_月間スケジュール52_保健施設.Code外泊時在宅サービス利用費用) OrElse _
                                            (clickObjおよび関連加算.intサービス種類 = fc.特養版_サービス種類 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール51_福祉施設.Code外泊時在宅サービス利用費用 AndAlso 外泊時費用などオプション = cV4_月間スケジュール51_福祉施設.Code外泊時費用) OrElse _
                                             (clickObjおよび関連加算.intサービス種類 = 52 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール52_保健施設.Code外泊時在宅サービス利用費用 AndAlso 外泊時費用などオプション = cV4_月間スケジュール52_保健施設.Code外泊時費用) Then
                                                主対象サービス.Set日付(予定または実績モード, click日付, 0, 外泊時費用などオプション)
                                            End If

                                            ' For 介護医療院 (type 55), overnight stay, trial discharge
                                            ' and other-department consultation each exclude the
                                            ' other two on the same day.
                                            If (clickObjおよび関連加算.intサービス種類 = 55 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール55_介護医療院.Code外泊時費用 AndAlso 外泊時費用などオプション = cV4_月間スケジュール55_介護医療院.Code試行的退所サービス費) OrElse _
                                                (clickObjおよび関連加算.intサービス種類 = 55 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール55_介護医療院.Code外泊時費用 AndAlso 外泊時費用などオプション = cV4_月間スケジュール55_介護医療院.Code他科受診時費用) OrElse _
                                                (clickObjおよび関連加算.intサービス種類 = 55 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール55_介護医療院.Code試行的退所サービス費 AndAlso 外泊時費用などオプション = cV4_月間スケジュール55_介護医療院.Code外泊時費用) OrElse _
                                                (clickObjおよび関連加算.intサービス種類 = 55 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール55_介護医療院.Code試行的退所サービス費 AndAlso 外泊時費用などオプション = cV4_月間スケジュール55_介護医療院.Code他科受診時費用) OrElse _
                                                (clickObjおよび関連加算.intサービス種類 = 55 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール55_介護医療院.Code他科受診時費用 AndAlso 外泊時費用などオプション = cV4_月間スケジュール55_介護医療院.Code外泊時費用) OrElse _
                                                (clickObjおよび関連加算.intサービス種類 = 55 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール55_介護医療院.Code他科受診時費用 AndAlso 外泊時費用などオプション = cV4_月間スケジュール55_介護医療院.Code試行的退所サービス費) Then
                                                主対象サービス.Set日付(予定または実績モード, click日付, 0, 外泊時費用などオプション)
                                            End If

                                            ' An other-department consultation day also removes
                                            ' discharge-related additions that were set on that
                                            ' day.
                                            If clickObjおよび関連加算.intサービス種類 = 55 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール55_介護医療院.Code他科受診時費用 Then

                                                ' The monthly summary holds the visit dates of the
                                                ' discharge visit additions; it must match the
                                                ' current mode so the right dates are edited.
                                                Dim DB_月単位 As cV4_請求_月単位情報
                                                If 予定または実績モード = FCLib.en.プランまたは実績.実績 Then
                                                    DB_月単位 = m請求計算情報.DB月単位情報_実績
                                                Else
                                                    DB_月単位 = m請求計算情報.DB月単位情報_プラン
                                                End If
                                                ' The addition is removed only if it was set on the
                                                ' clicked day; its name is recorded for the message
                                                ' shown after the loop.
                                                If 外泊時費用などオプション = cV4_月間スケジュール55_介護医療院.Code退所前訪問指導加算 AndAlso 0 < 主対象サービス.Get日付(予定または実績モード, click日付, 外泊時費用などオプション) Then
                                                    List退所時指導加算リスト.Add("退所前訪問指導加算")
                                                    主対象サービス.Set日付(予定または実績モード, click日付, 0, 外泊時費用などオプション)
                                                    ' Up to two pre-discharge visit dates are kept.
                                                    ' Removing the first moves the second into its
                                                    ' place, so the first slot stays filled while any
                                                    ' date remains.
                                                    If DB_月単位.退所前訪問指導加算_訪問日1.Day = click日付 Then
                                                        ' isNullDate is used for the emptiness test; the
                                                        ' second slot is cleared after the move so the date
                                                        ' is not kept twice.
                                                        If False = mAdo.isNullDate(DB_月単位.退所前訪問指導加算_訪問日2) Then
                                                            DB_月単位.退所前訪問指導加算_訪問日1 = DB_月単位.退所前訪問指導加算_訪問日2
                                                            DB_月単位.退所前訪問指導加算_訪問日2 = Nothing
                                                        Else
                                                            DB_月単位.退所前訪問指導加算_訪問日1 = Nothing
                                                        End If
                                                    ElseIf DB_月単位.退所前訪問指導加算_訪問日2.Day = click日付 Then
                                                        DB_月単位.退所前訪問指導加算_訪問日2 = Nothing
                                                    End If
                                                End If
                                                ' The post-discharge visit keeps a single date,
                                                ' which is cleared only if it is the clicked day.
                                                If 外泊時費用などオプション = cV4_月間スケジュール55_介護医療院.Code退所後訪問指導加算 AndAlso 0 < 主対象サービス.Get日付(予定または実績モード, click日付, 外泊時費用などオプション) Then
                                                    List退所時指導加算リスト.Add("退所後訪問指導加算")
                                                    主対象サービス.Set日付(予定または実績モード, click日付, 0, 外泊時費用などオプション)
                                                    If DB_月単位.退所後訪問指導加算_訪問日.Day = click日付 Then
                                                        DB_月単位.退所後訪問指導加算_訪問日 = Nothing
                                                    End If
                                                End If
                                                ' The remaining discharge additions hold no visit
                                                ' date, so only the day and the message entry
                                                ' change.
                                                If 外泊時費用などオプション = cV4_月間スケジュール55_介護医療院.Code退所時指導加算 AndAlso 0 < 主対象サービス.Get日付(予定または実績モード, click日付, 外泊時費用などオプション) Then
                                                    List退所時指導加算リスト.Add("退所時指導加算")
                                                    主対象サービス.Set日付(予定または実績モード, click日付, 0, 外泊時費用などオプション)
                                                End If

                                                If 外泊時費用などオプション = cV4_月間スケジュール55_介護医療院.Code退所時情報提供加算 AndAlso 0 < 主対象サービス.Get日付(予定または実績モード, click日付, 外泊時費用などオプション) Then
                                                    List退所時指導加算リスト.Add("退所時情報提供加算")
                                                    主対象サービス.Set日付(予定または実績モード, click日付, 0, 外泊時費用などオプション)
                                                End If
                                                If 外泊時費用などオプション = cV4_月間スケジュール55_介護医療院.Code退所前連携加算 AndAlso 0 < 主対象サービス.Get日付(予定または実績モード, click日付, 外泊時費用などオプション) Then
                                                    List退所時指導加算リスト.Add("退所前連携加算")
                                                    主対象サービス.Set日付(予定または実績モード, click日付, 0, 外泊時費用などオプション)
                                                End If
                                                If 外泊時費用などオプション = cV4_月間スケジュール55_介護医療院.Code訪問看護指示加算 AndAlso 0 < 主対象サービス.Get日付(予定または実績モード, click日付, 外泊時費用などオプション) Then
                                                    List退所時指導加算リスト.Add("訪問看護指示加算")
                                                    主対象サービス.Set日付(予定または実績モード, click日付, 0, 外泊時費用などオプション)
                                                End If

                                            End If
                                            ' Options that are not parent-linked are never cleared
                                            ' by the general absence rule below; they change only
                                            ' through the explicit pair rules above.
                                            Continue For
                                        End If

                                        ' An initial addition is kept on absence days for each
                                        ' facility type; all other parent-linked options are
                                        ' cleared on the clicked day.
                                        If fc.特養版_サービス種類 = 主対象サービス.intサービス種類 AndAlso cV4_月間スケジュール51_福祉施設.Code初期加算 = 外泊時費用などオプション Then
                                            Continue For
                                        ElseIf 52 = 主対象サービス.intサービス種類 AndAlso cV4_月間スケジュール52_保健施設.Code初期加算 = 外泊時費用などオプション Then
                                            Continue For
                                        ElseIf 32 = 主対象サービス.intサービス種類 AndAlso cV4_月間スケジュール32_認知GH.Code初期加算 = 外泊時費用などオプション Then
                                            Continue For
                                        ElseIf 37 = 主対象サービス.intサービス種類 AndAlso cV4_月間スケジュール32_認知GH.Code初期加算 = 外泊時費用などオプション Then
                                            Continue For
                                        ElseIf 55 = 主対象サービス.intサービス種類 AndAlso cV4_月間スケジュール55_介護医療院.Code初期加算 = 外泊時費用などオプション Then
                                            Continue For
                                        End If
                                        '外泊対応処理
                                        主対象サービス.Set日付(予定または実績モード, click日付, 0, 外泊時費用などオプション)
                                    Next
                                    ' Attached services are looked up in the non-insurance service
                                    ' cache; the ones whose billing code is empty are ignored.
                                    For Each 外泊時費用などの付帯 As String In clickObjおよび関連加算.Get付帯_サービスコード_リスト(False)
                                        Dim cd As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(外泊時費用などの付帯)
                                        If "" <> cd.課金コード Then
                                            ' Meal charges tied to care insurance stop on an
                                            ' absence day, except on an other-department
                                            ' consultation day, where they follow the click value.
                                            If 2 = fc.ToInt(cd.介護保険サービス種類との関連, False) AndAlso cデータ_登録_保険外サービス.en居住費または食費.食費 = cd._p介護保険の対象 Then
                                                If clickObjおよび関連加算.intサービス種類 = 55 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール55_介護医療院.Code他科受診時費用 Then
                                                    主対象サービス.Set日付_付帯サービス(予定または実績モード, click日付, 天数カウントアップ, cd.課金コード)
                                                Else
                                                    主対象サービス.Set日付_付帯サービス(予定または実績モード, click日付, 0, cd.課金コード)
                                                End If
                                            Else
                                                ' Charges outside insurance follow the same rule:
                                                ' they stay on for an other-department consultation
                                                ' and are cleared for other absences.
                                                If cd._p介護保険の対象 = cデータ_登録_保険外サービス.en居住費または食費.対象外 Then
                                                    If clickObjおよび関連加算.intサービス種類 = 55 AndAlso clickObjおよび関連加算.サービスコード = cV4_月間スケジュール55_介護医療院.Code他科受診時費用 Then
                                                        主対象サービス.Set日付_付帯サービス(予定または実績モード, click日付, 天数カウントアップ, cd.課金コード)
                                                    Else
                                                        主対象サービス.Set日付_付帯サービス(予定または実績モード, click日付, 0, cd.課金コード)
                                                    End If
                                                Else
                                                    ' The remaining residence-cost charges are handled
                                                    ' only in the 老健, 特養 and 介護医療院 editions; other
                                                    ' editions skip them.
                                                    If fc.Is老健版 OrElse fc.Is特養版 Then
                                                    ElseIf fc.Is介護医療院版 Then
                                                    Else
                                                        Continue For
                                                    End If
                                                    ' Residence cost during an absence applies only to
                                                    ' short-stay or residential rows.
                                                    If 主対象サービス.Is短期系 OrElse 主対象サービス.Is入所系 Then
                                                        ' Converts the target month and clicked day into a
                                                        ' date for the outing and overnight lookup.
                                                        Dim クリック日 As Date = fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(dtMonth), click日付)
                                                        ' The shared field is rebuilt for the target month
                                                        ' on every pass, so the lookup always reflects the
                                                        ' current month's outing and overnight records.
                                                        m利用者_外出外泊_スケジュール情報 = New cデータ_利用者_スケジュール情報(fc.d日付関係.西暦YM_Int(dtMonth))
                                                        ' Finds the selected resident's outing or overnight
                                                        ' schedule covering the clicked date; no record
                                                        ' means no residence charge is added.
                                                        Dim m外出外泊 As cデータ_利用者_スケジュール情報.cスケジュール情報 = m利用者_外出外泊_スケジュール情報.Find利用者(mSelected利用者Key, クリック日, False, False, True)
                                                        If Not m外出外泊 Is Nothing Then
                                                            ' Only a stay marked as private room or multi-bed
                                                            ' room leads to a residence charge.
                                                            If True = m外出外泊.Is個室 OrElse True = m外出外泊.Is多床室 Then
                                                                ' Searches all registered non-insurance services for
                                                                ' the one matching the row's service type and room
                                                                ' type.
                                                                For Each 保険外サービス As cデータ_登録_保険外サービス In mCashManager.mHokengaiService
                                                                    If 保険外サービス Is Nothing Then
                                                                        Continue For
                                                                    End If

                                                                    ' The room type stored on the row picks the detailed
                                                                    ' residence category; an unknown value falls back to
                                                                    ' private room.
                                                                    Dim intDBValue As Integer = fc.ToInt(主対象サービス.Get加減算M_短期系_居住の種類, False)
                                                                    Dim ec As cデータ_登録_保険外サービス.en居住費または食費_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.個室
                                                                    If en居住の種類.多床室 = intDBValue Then
                                                                        ec = cデータ_登録_保険外サービス.en居住費または食費_詳細.多床室
                                                                    ElseIf en居住の種類.ユニット型個室 = intDBValue Then
                                                                        ec = cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室
                                                                    ElseIf en居住の種類.ユニット型個室的多床室 = intDBValue Then
                                                                        ec = cデータ_登録_保険外サービス.en居住費または食費_詳細.ユニット型個室的多床室
                                                                    End If

                                                                    ' The first service that applies to this service
                                                                    ' type and matches the room category is attached and
                                                                    ' set for the day.
                                                                    If True = 保険外サービス(主対象サービス.strサービス種類) AndAlso ec = 保険外サービス._p介護保険の対象_詳細 Then
                                                                        主対象サービス.Add付帯サービス(保険外サービス.課金コード)
                                                                        主対象サービス.Set日付_付帯サービス(予定または実績モード, click日付, 天数カウントアップ, 保険外サービス.課金コード)
                                                                        ' Only one residence charge is added per click.
                                                                        Exit For
                                                                    End If
                                                                Next
                                                            End If
                                                        End If
                                                    End If

                                                End If

                                            End If
                                        End If
                                    Next
                                ElseIf 0 = 天数カウントアップ Then
                                    ' When an absence code is deleted, every attached service on
                                    ' the clicked row is cleared for that day.
                                    For Each obj在宅サービスオプション As String In clickObjおよび関連加算.Get付帯_サービスコード_リスト(False)
                                        主対象サービス.Set日付_付帯サービス(予定または実績モード, click日付, 0, obj在宅サービスオプション)
                                    Next
                                End If
                            End If

                            ' The short-term intensive rehabilitation additions affect the dates
                            ' shown in the remarks, so those are rechecked after the change.
                            If clickObjおよび関連加算.サービスコード = cV4_月間スケジュール52_保健施設.Code短期集中リハ加算 OrElse clickObjおよび関連加算.サービスコード = cV4_月間スケジュール52_保健施設.Code認知症短期集中リハ加算 Then
                                f_check特養_老健_摘要の日付など()
                            End If
                            ' Only one main row owns the option, so the search stops once it is
                            ' handled.
                            Exit For
                        End If
                    Next

                End If
                ' Stops the outer scan after the first matching entry, for both main and option
                ' rows.
                Exit For
            End If
        Next

        ' Any discharge additions removed because of an other-department consultation are listed
        ' together in one message.
        If 0 < List退所時指導加算リスト.Count Then
            ' The message says that the listed additions were deleted because the other-department
            ' consultation cost was set; each name goes on its own bulleted line.
            Dim sMsg As String = "他科受診時費用を算定したので、下記加算を削除しました。" & vbCrLf
            For Each 退所時指導加算の一覧 As String In List退所時指導加算リスト
                sMsg &= vbCrLf & "　・" & 退所時指導加算の一覧
            Next
            Call MsgBox(sMsg, vbOKOnly + vbInformation)
        End If

        ' Everything below runs only when a row was changed.
        If Flag Then
            ' The monthly summary is chosen by mode because the clearing step needs its
            ' continuing-support or service-provision-system setting.
            Dim DB_月単位 As cV4_請求_月単位情報
            DB_月単位 = m請求計算情報.DB月単位情報_プラン
            If Is実績 Then
                DB_月単位 = m請求計算情報.DB月単位情報_実績
            End If
            ' Clears entries that cannot be billed together with others on the same schedule, so
            ' the recalculation does not count conflicting codes.
            c利用者_プロパティ.Clear提供票_同時算定不可(予定または実績モード, m請求計算情報.DB提供票_月間_リスト, DB_月単位.継続支援加算Orサービス提供体制強化加算)
            ' Only the flag for the mode being edited is raised, marking that side as needing
            ' recalculation.
            If Isプラン Then
                mIsNeed請求計算_予定 = True
            Else
                mIsNeed請求計算_実績 = True
            End If

            ' Recalculation must finish before the redraw, because the sheet is drawn from the
            ' freshly computed display list.
            calc請求計算()
            dispView提供票(m請求計算情報.提供票_画面または印刷用_リスト)

            ' Refreshes the per-office unit totals after the recalculation.
            show事業所別単位数リスト()
            ' Marks the screen as changed, so the edit is treated as unsaved.
            IsUpdate = True
        End If

    End Sub

#End Region

#End Region

End Class
