' Handles the add-on registration button on the schedule screen. It checks that a month and a user
' are selected. It fills a dialog from the plan or actual monthly record (月単位) and from the
' month's schedule records, then shows the dialog. After OK, it copies the dialog's values back
' into 月単位, clears add-on codes whose dates were removed, and rebuilds the end-of-life and dated
' add-on entries on one target schedule record. All reads and writes go through
' m請求計算情報.DB提供票_月間_リスト and 月単位. Billing is recalculated and the view redrawn only at the very end,
' after the dialog is disposed.
Option Strict Off
Option Explicit On

Imports FCLib

Partial Public Class c施設系_予定管理_スケジュール画面
    Inherits c画面_基本_利用者リストあり


    ''' <summary>
    ''' Every early exit below happens before any shared state is touched. A rejected click
    ''' therefore leaves the schedule records, 月単位 and IsUpdate exactly as they were.
    ''' </summary>
    Private Sub クライアントForm_btn加算情報の登録Click(sender As Object, e As EventArgs)
        ' A negative index means no month is chosen. This guard also keeps the SelectedIndex used
        ' to write into mCmb対象年月リスト and the combo items valid later on.
        If クライアントForm.cmb対象年月.SelectedIndex < 0 Then
            MsgBox("対象年月を選択してください。")
            Return
        End If
        ' The selected user key becomes the dialog's FK_利用者, and it becomes part of PK_メイン when a
        ' new monthly record is created.
        If mSelected利用者Key = "" Then
            MsgBox("利用者を選択してください。")
            Return
        End If
        ' A month that holds only short-stay schedules has no add-on to register here, so the
        ' dialog is never opened.
        If m請求計算情報.Isショートステイスケジュールのみ(予定または実績モード) Then
            MsgBox("ショートステイで設定する加算情報はありません。")
            Return
        End If
        ' The flag is true whenever the insurance info is not 居宅. It switches terminal-care
        ' support off in the dialog, makes the converted service type the write target, and
        ' chooses the type-37 group home class for a new record.
        Dim blnIs居宅_支援Only As Boolean = False
        If m請求計算情報.保険証情報.Is居宅 = False Then blnIs居宅_支援Only = True

        ' The plan record is the default and the actual record replaces it in actual mode. Every
        ' later read and write of 月単位 lands in whichever of the two matches the mode on screen.
        Dim 月単位 = m請求計算情報.DB月単位情報_プラン
        If Is実績 Then
            月単位 = m請求計算情報.DB月単位情報_実績
        End If

        ' UriPro is handed to the dialog. After the dialog closes it also supplies the reference
        ' schedule lists used to restore add-ons that cannot be claimed together.
        Dim UriPro = New c利用者_プロパティ(予定または実績モード, True, True, 月単位.FK_利用者, 月単位.対象年月)

        ' Declared but never read in this method.
        Dim ターミナルケア_開始日 As DateTime = Nothing

        Dim 医療連携加算_算定方法_Org As cV4_請求_利用者情報.en医療連携加算_算定方法 = cV4_請求_利用者情報.en医療連携加算_算定方法.算定しない
        ' Using disposes the dialog only after every read of its properties below. The With block
        ' lets the whole method reach the dialog's members through a leading dot.
        Using dlg = New dlg加算情報の登録()
        With dlg
            ' 対象年月 is the integer year-month of the billing month's first day. Each
            ' 西暦YM_Int2Date日指定 call below turns it plus a day number 1 to 31 into a date.
            .対象年月 = fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)
            .FK_利用者 = mSelected利用者Key
            .DB提供票_リスト = m請求計算情報.DB提供票_月間_リスト
            .Is月途中_証変または予防介護の区変あり = m請求計算情報.f_Is月途中で証変または予介の区変あり
            ' True only when the facility flag mIsターミナルケア体制_あり is set and the user is not in the
            ' 支援-only case. IIf evaluates both branches, which is harmless here because both are
            ' constants.
            .Isターミナルケア体制 = IIf(mIsターミナルケア体制_あり AndAlso blnIs居宅_支援Only = False, True, False)
            .ターミナルケア開始日 = 月単位.ターミナルケア加算_開始日
            .ターミナルケア終了日 = 月単位.ターミナルケア加算_終了日
            .死亡日 = 月単位.ターミナルケア加算_死亡日
            .看取り介護加算_摘要 = 月単位.看取り介護加算_摘要
            .褥瘡マネジメント加算_摘要 = 月単位.褥瘡マネジメント加算_摘要
            .利用者プロパティ = UriPro
            .請求計算情報 = m請求計算情報
            .継続支援加算Orサービス提供体制強化加算 = 月単位.継続支援加算Orサービス提供体制強化加算
            .予定または実績モード = 予定または実績モード
            ' Prefill branches by edition. Each branch scans the month's records of its own
            ' service type and turns the first day with a positive count for a code into a date
            ' for the dialog.
            If fc.Is老健版 Then

                ' For type-52 records, each add-on has its own day loop that exits at the first
                ' hit, so the earliest day wins. For example, counts on days 5 and 20 give the
                ' date of day 5. A later type-52 record in the list can overwrite a value set by
                ' an earlier one.
                For Each dbRec As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                    If dbRec.intサービス種類 = 52 Then
                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅰ１) > 0 OrElse
                                dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅰ２) > 0 OrElse
                                dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅱ１) > 0 OrElse
                                dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅱ２) > 0 Then

                                ' A visit date already stored in 月単位 takes precedence over the
                                ' scanned day. The scanned day is used only when that field is
                                ' empty. The later clearing pass empties the stored date when the
                                ' dialog drops the add-on, so a removed date does not reappear on
                                ' the next prefill.
                                If mAdo.isNullDate(月単位.入所前後訪問指導加算_訪問日) Then
                                    .入所前後訪問指導加算_算定日 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                Else
                                    .入所前後訪問指導加算_算定日 = 月単位.入所前後訪問指導加算_訪問日
                                End If

                                ' On the day that was found, class Ⅰ is chosen if either Ⅰ code
                                ' has a count. Otherwise class Ⅱ is chosen, since at least one Ⅱ
                                ' code must have matched for this branch to run.
                                If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅰ１) > 0 OrElse
                                    dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅰ２) > 0 Then

                                    .入所前後訪問指導加算_区分 = 請求Utility.入所前後訪問指導加算_区分.Ⅰ
                                Else
                                    .入所前後訪問指導加算_区分 = 請求Utility.入所前後訪問指導加算_区分.Ⅱ
                                End If
                                ' This exits only the day loop. The outer record loop keeps going,
                                ' which is why later records can replace the values.
                                Exit For
                            End If
                        Next

                        ' The discharge-related codes each take only the first day they appear.
                        ' None of them has a stored monthly date that would take priority.
                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール52_保健施設.Code退所時指導加算) > 0 Then
                                .退所時相談援助加算_算定日 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                Exit For
                            End If
                        Next
                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール52_保健施設.Code退所時情報提供加算) > 0 Then
                                .退所時情報提供加算_算定日 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                Exit For
                            End If
                        Next
                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール52_保健施設.Code退所前連携加算) > 0 Then
                                .退所前連携加算_算定日 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                Exit For
                            End If
                        Next
                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール52_保健施設.Code老人訪問看護指示加算) > 0 Then
                                .老人訪問看護指示加算_算定日 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                Exit For
                            End If
                        Next
                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール52_保健施設.Code認知症情報提供加算) > 0 Then
                                .認知症情報提供加算_算定日 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                Exit For
                            End If
                        Next
                        ' Either of the two regional plan codes triggers this. As with the visit
                        ' date, a stored discharge date in 月単位 wins over the scanned day.
                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール52_保健施設.Code地域連携診療計画加算１) > 0 OrElse
                                dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール52_保健施設.Code地域連携診療計画加算２) > 0 Then

                                If mAdo.isNullDate(月単位.地域連携診療計画加算用_退院日) Then
                                    .地域連携診療計画加算_算定日 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                Else
                                    .地域連携診療計画加算_算定日 = 月単位.地域連携診療計画加算用_退院日
                                End If
                                Exit For
                            End If
                        Next
                        For d As Integer = 1 To 31
                            ' The pharmacist-adjustment code follows the same rule: a stored
                            ' report date wins, and otherwise the first scheduled day is used.
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール52_保健施設.Codeかかりつけ医連携薬剤調整加算) > 0 Then

                                If mAdo.isNullDate(月単位.かかりつけ医連携調整加算用_報告日) Then
                                    .かかりつけ医連携調整加算_算定日 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                Else
                                    .かかりつけ医連携調整加算_算定日 = 月単位.かかりつけ医連携調整加算用_報告日
                                End If
                                Exit For
                            End If
                        Next
                    End If
                Next
            ElseIf fc.Is特養版 Then
                ' Both physician-response remarks are copied into the dialog before the scan so
                ' the user sees and edits the saved text.
                .配置医師緊急時対応加算_早朝夜間_摘要 = 月単位.配置医師緊急時対応加算_早朝夜間_摘要
                .配置医師緊急時対応加算_深夜_摘要 = 月単位.配置医師緊急時対応加算_深夜_摘要

                For Each dbRec As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                    ' The matching service type comes from fc.特養版_サービス種類 instead of a fixed
                    ' number, so the same branch serves either facility variant.
                    If dbRec.intサービス種類 = fc.特養版_サービス種類 Then
                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール51_福祉施設.Code退所前訪問相談援助加算) > 0 Then

                                ' 訪問日1 of the stored visit pair is preferred over the first
                                ' scheduled day for the pre-discharge consultation.
                                If mAdo.isNullDate(月単位.退所前後訪問相談援助加算_訪問日1) Then
                                    .退所前訪問相談援助加算_算定日 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                Else
                                    .退所前訪問相談援助加算_算定日 = 月単位.退所前後訪問相談援助加算_訪問日1
                                End If
                                Exit For
                            End If
                        Next
                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール51_福祉施設.Code退所前連携加算) > 0 Then
                                .退所前連携加算_算定日 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                Exit For
                            End If
                        Next
                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール51_福祉施設.Code退所時相談援助加算) > 0 Then
                                .退所時相談援助加算_算定日 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                Exit For
                            End If
                        Next
                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール51_福祉施設.Code退所後訪問相談援助加算) > 0 Then

                                ' The post-discharge consultation uses the third stored visit
                                ' date, 訪問日3, in the same way.
                                If mAdo.isNullDate(月単位.退所前後訪問相談援助加算_訪問日3) Then
                                    .退所後相談援助加算_算定日 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                Else
                                    .退所後相談援助加算_算定日 = 月単位.退所前後訪問相談援助加算_訪問日3
                                End If
                                Exit For
                            End If
                        Next
                        ' Each check reads slot 32 whatever the value of d. Any Ⅰ code with a
                        ' count sets class Ⅰ and is checked first, so Ⅰ wins when both classes are
                        ' present. When neither class is present, the dialog keeps its own
                        ' default.
                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ１) > 0 OrElse
                                dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ２) > 0 OrElse
                                dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ３) > 0 Then
                                .看取り介護加算_区分 = 請求Utility.看取り介護加算_区分.Ⅰ
                                Exit For
                            ElseIf dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ１) > 0 OrElse
                                dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ２) > 0 OrElse
                                dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ３) > 0 Then
                                .看取り介護加算_区分 = 請求Utility.看取り介護加算_区分.Ⅱ
                                Exit For
                            End If
                        Next
                    End If
                Next
            ElseIf m認証.Is認証_生活介護版_GH Then
                ' Records of both type 32 and type 37 are searched. The outer loop stops at the
                ' first record that produced a date, so here the earliest record wins.
                For Each dbRec As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                    If dbRec.intサービス種類 = 32 OrElse dbRec.intサービス種類 = 37 Then
                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール32_認知GH.Code退居時相談援助加算) > 0 Then
                                .退所時相談援助加算_算定日 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                Exit For
                            End If
                        Next
                        If mAdo.isNullDate(.退所時相談援助加算_算定日) = False Then
                            Exit For
                        End If
                    End If
                Next
            ElseIf m認証.Is認証_生活介護版_特定施設 Then
                ' The flag starts false and is set true only when a record of the facility type or
                ' type 35 has a nonzero real count in the current mode.
                .Is月間スケジュールが存在 = False
                For Each dbRec As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                    If dbRec.intサービス種類 = fc_.特定施設版_サービス種類 OrElse
                        dbRec.intサービス種類 = 35 Then

                        ' A record with a zero real count for the current mode is skipped
                        ' completely. It neither marks a schedule as present nor affects the
                        ' medical-liaison setting.
                        If 予定または実績モード = FCLib.en.プランまたは実績.予定 AndAlso
                            dbRec.予定_実回数 = 0 Then
                            '予定なし
                            Continue For

                        ElseIf 予定または実績モード = FCLib.en.プランまたは実績.実績 AndAlso
                            dbRec.実績_実回数 = 0 Then
                            '実績なし
                            Continue For
                        End If

                        .Is月間スケジュールが存在 = True
                        ' The setting is recalculated only when the monthly 医療機関連携 text is empty.
                        ' It is first reset to not-claimed, then set to claimed as soon as a
                        ' record holds the liaison code at slot 32. If the text is non-empty, the
                        ' existing setting is kept.
                        If 月単位.特定施設_医療機関連携 = "" Then
                            m請求計算情報.月単位_種類3X_医療機関連携加算(予定または実績モード) = cV4_請求_利用者情報.en医療連携加算_算定方法.算定しない
                            If dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール33_特定施設.Code医療機関連携加算) > 0 Then
                                m請求計算情報.月単位_種類3X_医療機関連携加算(予定または実績モード) = cV4_請求_利用者情報.en医療連携加算_算定方法.一ヶ月または両方の期間に算定する
                                Exit For
                            End If
                        End If
                    End If
                Next
                ' The dialog starts from this setting, and the value it returns is written back to
                ' m請求計算情報 in the rebuild block.
                .Is医療連携加算_算定あり = m請求計算情報.月単位_種類3X_医療機関連携加算(予定または実績モード)

            ElseIf fc.Is介護医療院版 Then
                For Each dbRec As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                    ' This branch compares the string form of the service type, unlike the other
                    ' branches, which compare the integer.
                    If dbRec.strサービス種類 = "55" Then

                        ' d_count lets the pre-discharge visit keep two dates. The first hit fills
                        ' 算定日1 and the second fills 算定日2. For example, hits on days 3, 10 and 17
                        ' give days 3 and 10, and day 17 is ignored.
                        Dim d_count As Integer = 0
                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール55_介護医療院.Code退所前訪問指導加算) > 0 Then
                                If d_count = 0 Then
                                    .退所前訪問指導加算_算定日1 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                    d_count += 1
                                Else
                                    .退所前訪問指導加算_算定日2 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                    Exit For
                                End If
                            End If
                        Next

                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール55_介護医療院.Code退所後訪問指導加算) > 0 Then
                                .退所後訪問指導加算_算定日 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                Exit For
                            End If
                        Next
                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール55_介護医療院.Code退所時指導加算) > 0 Then
                                .退所時指導加算_算定日 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                Exit For
                            End If
                        Next
                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール55_介護医療院.Code退所時情報提供加算) > 0 Then
                                .退所時情報提供加算_算定日 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                Exit For
                            End If
                        Next
                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール55_介護医療院.Code退所前連携加算) > 0 Then
                                .退所前連携加算_算定日 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                Exit For
                            End If
                        Next
                        For d As Integer = 1 To 31
                            If dbRec.Get日付(予定または実績モード, d, cV4_月間スケジュール55_介護医療院.Code訪問看護指示加算) > 0 Then
                                .老人訪問看護指示加算_算定日 = fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)
                                Exit For
                            End If
                        Next

                    End If
                Next
            End If

            ' Cancel returns before IsUpdate is set or anything is written. The Using block still
            ' disposes the dialog.
            If .ShowDialog(クライアントForm) <> DialogResult.OK Then Return

            ' From here on the data counts as changed, even if the values chosen match the old
            ' ones.
            IsUpdate = True

            ' NG becomes true when a death date is set or any standalone add-on has a date, and it
            ' opens the rebuild block. AllClear starts true and is lowered by the facility-record
            ' scan; it decides whether a fresh schedule record is created.
            Dim blnAllClear_ターミナルケア加算_NG As Boolean = False
            Dim blnIsAllClearターミナルケア加算 As Boolean = True

            月単位.ターミナルケア加算_死亡日 = .死亡日
            月単位.ターミナルケア加算_開始日 = .ターミナルケア開始日
            月単位.ターミナルケア加算_終了日 = .ターミナルケア終了日
            月単位.看取り介護加算_摘要 = .看取り介護加算_摘要
            月単位.配置医師緊急時対応加算_早朝夜間_摘要 = .配置医師緊急時対応加算_早朝夜間_摘要
            月単位.配置医師緊急時対応加算_深夜_摘要 = .配置医師緊急時対応加算_深夜_摘要
            月単位.褥瘡マネジメント加算_摘要 = .褥瘡マネジメント加算_摘要
            月単位.継続支援加算Orサービス提供体制強化加算 = .継続支援加算Orサービス提供体制強化加算

            ' The dialog's end-of-life class is captured here. It later decides whether the Ⅰ or
            ' the Ⅱ codes are written and which group is zeroed.
            Dim 看取り介護加算_区分 As 請求Utility.看取り介護加算_区分 = .看取り介護加算_区分

            ' With no death date, every end-of-life code at slot 32 is zeroed on every record in
            ' the list. With a death date nothing is cleared here, and NG is forced true so that
            ' the codes are rewritten further down.
            If mAdo.isNullDate(月単位.ターミナルケア加算_死亡日) Then
                ' The loop runs over every record in the list, not only those of the facility's
                ' service type. The codes cleared depend only on the edition.
                For Each dbRec As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                    If fc.Is老健版 Then
                        dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算１１)
                        dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２１)
                        dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３１)
                        dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算１２)
                        dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２２)
                        dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３２)
                    ElseIf fc.Is特養版 Then
                        dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ１)
                        dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ２)
                        dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ３)
                        dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ１)
                        dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ２)
                        dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ３)
                    ElseIf fc.Is生活介護版 Then
                        ' Inside 生活介護版, the group home codes are cleared for a group home and the
                        ' 特定施設 codes in every other case.
                        If m認証.Is認証_生活介護版_GH Then
                            dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール32_認知GH.Code看取り介護加算１)
                            dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール32_認知GH.Code看取り介護加算２)
                            dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール32_認知GH.Code看取り介護加算３)
                        Else
                            dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール33_特定施設.Code看取り介護加算１)
                            dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール33_特定施設.Code看取り介護加算２)
                            dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール33_特定施設.Code看取り介護加算３)
                        End If
                    End If
                Next
            Else
                blnAllClear_ターミナルケア加算_NG = True
            End If


            ' Each edition uses a pair of service types. Records matching either type are cleared
            ' in the standalone pass, and one of the two becomes the write target depending on the
            ' 支援-only flag.
            Dim サービス種類_施設 As Integer = 0
            Dim サービス種類_施設_変換後 As Integer = 0
            Dim sub加算_医療機関連携加算 = False
            ' Each entry is a two-element string array: index 0 is date text, which may not parse
            ' as a date, and index 1 is the service code key. Both passes below depend on this
            ' layout.
            Dim lst単独算定可能な加算 As String()() = f_get本体なしの単独算定が可能な加算のリスト(dlg)

            ' The pairs are 52 with 52, the 特養 type with itself, 32 with 37, the 特定施設 type with
            ' 35, and 55 with 55. The first value is the facility type and the second is its
            ' converted form.
            If fc.Is老健版 Then
                サービス種類_施設 = 52
                サービス種類_施設_変換後 = サービス種類_施設
            ElseIf fc.Is特養版 Then
                サービス種類_施設 = fc.特養版_サービス種類
                サービス種類_施設_変換後 = サービス種類_施設
            ElseIf m認証.Is認証_生活介護版_GH Then
                サービス種類_施設 = 32
                サービス種類_施設_変換後 = 37

            ElseIf m認証.Is認証_生活介護版_特定施設 Then
                サービス種類_施設 = fc_.特定施設版_サービス種類
                サービス種類_施設_変換後 = 35

                ' For 特定施設, the liaison code is cleared from slot 32 on records of both types. The
                ' claimed or not-claimed state is then carried only by the setting that is written
                ' back from the dialog.
                For Each dbRec As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                    If dbRec.intサービス種類 = サービス種類_施設 OrElse
                        dbRec.intサービス種類 = サービス種類_施設_変換後 Then

                        dbRec.Set日付(予定または実績モード, 32, 0, cV4_月間スケジュール33_特定施設.Code医療機関連携加算)
                    Else
                        Continue For
                    End If
                Next

            ElseIf fc.Is介護医療院版 Then
                サービス種類_施設 = 55
                サービス種類_施設_変換後 = サービス種類_施設

            End If


            ' AllClear stays true only when a death date is set and every facility schedule record
            ' is of type 37 or 35. For example, a group home whose only facility record is type 37
            ' stays true. A death date with a type-32 record gives false. If the list has no
            ' facility record at all, the flag stays true.
            For Each dbRec As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                If dbRec.Is施設系スケジュール Then
                    If mAdo.isNullDate(.死亡日) Then
                        blnIsAllClearターミナルケア加算 = False
                        Exit For
                    Else
                        If dbRec.intサービス種類 <> 37 AndAlso
                            dbRec.intサービス種類 <> 35 Then
                            blnIsAllClearターミナルケア加算 = False
                            Exit For
                        End If
                    End If
                End If
            Next

            ' Pass one over the standalone add-ons. A code with no parsable date is removed from
            ' days 1 to 31 of the matching records, and its stored monthly dates are emptied. A
            ' code with a date only raises NG, and the date itself is written in pass two.
            For Each gat In lst単独算定可能な加算
                Dim 加算認定日 As DateTime = Nothing
                ' When the text does not parse, 加算認定日 keeps its default value and is handled as
                ' the no-date case.
                If DateJpModule.IsDate(gat(0)) Then
                    加算認定日 = DateJp.CDate(gat(0))
                End If
                Dim key_加算 As String = gat(1)

                For Each dbRec As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                    If dbRec.intサービス種類 = サービス種類_施設 OrElse
                        dbRec.intサービス種類 = サービス種類_施設_変換後 Then
                        If mAdo.isNullDate(加算認定日) Then
                            For d As Integer = 1 To 31
                                ' The 介護医療院 pre-discharge visit keeps the days equal to the
                                ' dialog's 算定日1 or 算定日2. Every other day is zeroed, so deleting
                                ' one of two dates in the dialog removes only that day.
                                If fc.Is介護医療院版 AndAlso key_加算 = cV4_月間スケジュール55_介護医療院.Code退所前訪問指導加算 Then
                                    If .退所前訪問指導加算_算定日1.Equals(fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)) OrElse
                                       .退所前訪問指導加算_算定日2.Equals(fc.d日付関係.西暦YM_Int2Date日指定(.対象年月, d)) Then

                                        '削除しない
                                    Else
                                        dbRec.Set日付(予定または実績モード, d, 0, key_加算)
                                    End If
                                Else
                                    dbRec.Set日付(予定または実績モード, d, 0, key_加算)
                                End If
                            Next

                            ' The stored monthly dates are emptied together with the codes.
                            ' Without this, the next prefill would bring back the removed date,
                            ' because stored dates take precedence over scanned days.
                            If fc.Is特養版 Then
                                If key_加算 = cV4_月間スケジュール51_福祉施設.Code退所前訪問相談援助加算 Then
                                    月単位.退所前後訪問相談援助加算_訪問日1 = Nothing
                                    月単位.退所前後訪問相談援助加算_訪問日2 = Nothing
                                End If
                                If key_加算 = cV4_月間スケジュール51_福祉施設.Code退所後訪問相談援助加算 Then
                                    月単位.退所前後訪問相談援助加算_訪問日3 = Nothing
                                End If
                            End If
                            ' For the 老健 edition, the stored visit, discharge or report date tied
                            ' to the cleared code is emptied.
                            If fc.Is老健版 Then
                                If ServiceCodeManager.Is入所前後訪問指導加算(key_加算) Then
                                    月単位.入所前後訪問指導加算_訪問日 = Nothing
                                End If
                                If key_加算 = cV4_月間スケジュール52_保健施設.Code地域連携診療計画加算１ OrElse
                                    key_加算 = cV4_月間スケジュール52_保健施設.Code地域連携診療計画加算２ Then
                                    月単位.地域連携診療計画加算用_退院日 = Nothing
                                End If
                                If key_加算 = cV4_月間スケジュール52_保健施設.Codeかかりつけ医連携薬剤調整加算 Then
                                    月単位.かかりつけ医連携調整加算用_報告日 = Nothing
                                End If

                            End If
                            If fc.Is介護医療院版 Then
                                If key_加算 = cV4_月間スケジュール55_介護医療院.Code退所前訪問指導加算 Then
                                    月単位.退所前訪問指導加算_訪問日1 = Nothing
                                    月単位.退所前訪問指導加算_訪問日2 = Nothing
                                End If
                                If key_加算 = cV4_月間スケジュール55_介護医療院.Code退所後訪問指導加算 Then
                                    月単位.退所後訪問指導加算_訪問日 = Nothing
                                End If
                            End If

                        End If
                    End If
                Next
                ' Only add-ons that have a date raise NG, so the rebuild block runs and writes
                ' them.
                If mAdo.isNullDate(加算認定日) Then
                    Continue For
                End If
                blnAllClear_ターミナルケア加算_NG = True

            Next


            ' The rebuild runs when NG is set, and always for a 特定施設, because the liaison setting
            ' chosen in the dialog has to be written back.
            If blnAllClear_ターミナルケア加算_NG OrElse
                (m認証.Is認証_生活介護版_特定施設) Then

                '■ターミナルケア加算があればスケジュールに反映
                Dim 対象サービス種類 As Integer

                ' An empty PK_メイン means the monthly record has never been keyed. The key is built
                ' as user key, "_", year-month, "_0"; for example, key K with year-month Y gives
                ' "K_Y_0".
                If "" = 月単位.PK_メイン Then
                    With 月単位
                        .更新キー = Guid.NewGuid.ToString
                        .対象年月 = fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)
                        .FK_利用者 = mSelected利用者Key
                        .PK_メイン = .FK_利用者 & "_" & .対象年月 & "_0"
                        ' The new monthly record is marked 確定 in actual mode and 暫定 in plan mode.
                        .状態 = IIf(Is実績, "確定", "暫定")
                        ' The cached selection, the month list entry and the combo item are all
                        ' replaced with the new record so they stay consistent with each other.
                        Dim cmbItem As FCLib.cComboData = .MakeCombo行情報
                        mOldSelected_Cmb対象年月 = cmbItem
                        mCmb対象年月リスト(クライアントForm.cmb対象年月.SelectedIndex) = 月単位

                        '利用者を選択したときは無駄コンボボックス更新
                        RemoveHanlder_cmb対象年月()
                        クライアントForm.cmb対象年月.Items(クライアントForm.cmb対象年月.SelectedIndex) = cmbItem
                        ' The handler is removed while the item is replaced so that changing the
                        ' combo does not run the cmb対象年月 selection logic in the middle of this
                        ' update.
                        AddHandler_cmb対象年月()

                    End With
                End If

                '■ターミナルケア加算単独保険開始日
                Dim blnIs特養版_4ヶ月ルール前 As Boolean = cCashJigyosyo.is老健_施設区分_療養型ⅡⅢ()
                ' The target record 月末付近の日 starts as the first record that is not
                ' out-of-insurance. It is then replaced by the record whose last used slot is the
                ' latest. For example, a record last used on day 20 loses to one last used on day
                ' 28.
                Dim 実際の死亡日 As Integer = 0
                Dim 月末付近の日 As cV4_提供票_月間DB_データ = Nothing
                For Each dbRec As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                    If dbRec.Is保険外_スケジュール Then Continue For

                    If 月末付近の日 Is Nothing Then 月末付近の日 = dbRec
                    '対象月内の死亡日調査
                    For DD As Integer = 32 To 1 Step -1
                        If 0 < dbRec.Get日付(予定または実績モード, DD, "") Then
                            If 実際の死亡日 < DD Then
                                実際の死亡日 = DD
                                月末付近の日 = dbRec
                            End If
                            Exit For
                        End If
                    Next

                    ' In actual mode, a record that already holds an end-of-life code at slot 32
                    ' becomes the target and ends the search. This overrides the latest-day
                    ' choice.
                    If Is実績 Then
                        Dim アレ As Integer = 0
                        ' For 老健, the flag returned by cCashJigyosyo.is老健_施設区分_療養型ⅡⅢ chooses
                        ' between the two sets of terminal-care codes. The same choice is made
                        ' again when the keys are set below.
                        If fc.Is老健版 Then
                            アレ = dbRec.Get日付(予定または実績モード, 32, IIf(blnIs特養版_4ヶ月ルール前, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算１２, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算１１))
                            If アレ = 0 Then アレ = dbRec.Get日付(予定または実績モード, 32, IIf(blnIs特養版_4ヶ月ルール前, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２２, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２１))
                            If アレ = 0 Then アレ = dbRec.Get日付(予定または実績モード, 32, IIf(blnIs特養版_4ヶ月ルール前, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３２, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３１))
                            If アレ > 0 Then
                                月末付近の日 = dbRec
                                Exit For
                            End If
                        ElseIf fc.Is特養版 Then
                            アレ = dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ１)
                            If アレ = 0 Then アレ = dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ２)
                            If アレ = 0 Then アレ = dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ３)
                            If アレ = 0 Then アレ = dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ１)
                            If アレ = 0 Then アレ = dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ２)
                            If アレ = 0 Then アレ = dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ３)
                            If アレ > 0 Then
                                月末付近の日 = dbRec
                                Exit For
                            End If
                        ElseIf fc.Is生活介護版 Then
                            If m認証.Is認証_生活介護版_GH Then
                                アレ = dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール32_認知GH.Code看取り介護加算１)
                                If アレ = 0 Then アレ = dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール32_認知GH.Code看取り介護加算２)
                                If アレ = 0 Then アレ = dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール32_認知GH.Code看取り介護加算３)
                                If アレ > 0 Then
                                    月末付近の日 = dbRec
                                    Exit For
                                End If

                            ElseIf m認証.Is認証_生活介護版_特定施設 Then
                                アレ = dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール33_特定施設.Code看取り介護加算１)
                                If アレ = 0 Then アレ = dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール33_特定施設.Code看取り介護加算２)
                                If アレ = 0 Then アレ = dbRec.Get日付(予定または実績モード, 32, cV4_月間スケジュール33_特定施設.Code看取り介護加算３)
                                If アレ > 0 Then
                                    月末付近の日 = dbRec
                                    Exit For
                                End If
                            End If

                        End If
                    End If
                Next
                ' The care level is looked up in the insurance info's care-level list by the day
                ' value of the stored death date. It is passed to the constructor of any record
                ' created below.
                Dim strサービスヨーカイゴ = m請求計算情報.保険証情報.要介護リスト(fc.d日付関係.日付D_Int(月単位.ターミナルケア加算_死亡日))
                対象サービス種類 = サービス種類_施設
                ' The converted service type is the write target when the user is in the 支援-only
                ' case. The 特定施設 branch may override it again.
                If blnIs居宅_支援Only Then 対象サービス種類 = サービス種類_施設_変換後

                ' The dialog's liaison setting replaces the one calculated during prefill.
                If m認証.Is認証_生活介護版_特定施設 Then
                    m請求計算情報.月単位_種類3X_医療機関連携加算(予定または実績モード) = .Is医療連携加算_算定あり
                End If


                ' A new record is created only when a rebuild is needed and AllClear is still
                ' true.
                If blnAllClear_ターミナルケア加算_NG Then
                    If blnIsAllClearターミナルケア加算 Then
                        ' An outing-days combo with no selection is set to index 1 before the new
                        ' record is built.
                        If objCmb外泊日数指定 IsNot Nothing AndAlso objCmb外泊日数指定.SelectedItem Is Nothing Then
                            objCmb外泊日数指定.SelectedIndex = 1
                        End If

                        ' The room type text depends on the office's unit-type field: a positive
                        ' value gives "3.ユニット型個室" and anything else gives "1.従来型個室". The area
                        ' array has indexes 0 to 31 and only day 1 marked.
                        If fc.Is老健版 Then
                            Dim 事業所情報 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(52))
                            Dim strエレベータ = IIf(0 < fc.ToInt(事業所情報.詳細_保健施設_施設区分_ユニット型, False), "3.ユニット型個室", "1.従来型個室")
                            ' Day 1 is marked in the area, but its count and every
                            ' incidental-service count on day 1 are then set to 0. The record
                            ' exists only to carry the add-on codes.
                            Dim アレ_area() = New Boolean(31) {}
                            アレ_area(1) = True
                            月末付近の日 = New cV4_月間スケジュール52_保健施設(予定または実績モード, 対象サービス種類, False, Guid.NewGuid.ToString, 月単位.PK_メイン,
                                                            月単位.FK_利用者, 月単位.対象年月, 事業所情報, m請求計算情報.公費リスト, アレ_area, strサービスヨーカイゴ, strエレベータ, "", False, False, False, False, False, False, False, "1.なし", False, False, False, False, False, "1.なし",
                                                         False, "", False, False, False, False, False, False, "1.なし", False, False, "1.なし", False, "")
                            月末付近の日.Set日付(予定または実績モード, 1, 0, "")
                            For Each 付帯サービスのコード In 月末付近の日.Get付帯_サービスコード_リスト(False)
                                月末付近の日.Set日付_付帯サービス(予定または実績モード, 1, 0, 付帯サービスのコード)
                            Next
                        ElseIf fc.Is特養版 Then
                            ' A 特養 service type of 51 builds the type-51 class. Any other value
                            ' builds the 小規模特養 class, which reads its own unit-type field.
                            If fc.特養版_サービス種類 = 51 Then
                                Dim 事業所情報 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.特養版_サービス種類))
                                Dim strエレベータ = IIf(0 < fc.ToInt(事業所情報.詳細_福祉施設_施設区分_ユニット型, False), "3.ユニット型個室", "1.従来型個室")
                                Dim アレ_area() = New Boolean(31) {}
                                アレ_area(1) = True
                                月末付近の日 = New cV4_月間スケジュール51_福祉施設(予定または実績モード, 対象サービス種類, False, Guid.NewGuid.ToString, 月単位.PK_メイン,
                                                            月単位.FK_利用者, 月単位.対象年月, 事業所情報, m請求計算情報.公費リスト, アレ_area, "", strサービスヨーカイゴ, strエレベータ, "", False, False, False, False, False, False, "1.なし", "1.なし", "1.なし", False,
                                                       False, False, "1.なし", False, False, False, False, False, False, False, False, False, "1.なし", "1.なし", False, False, False, "")
                                月末付近の日.Set日付(予定または実績モード, 1, 0, "")
                                For Each 付帯サービスのコード In 月末付近の日.Get付帯_サービスコード_リスト(False)
                                    月末付近の日.Set日付_付帯サービス(予定または実績モード, 1, 0, 付帯サービスのコード)
                                Next
                            Else
                                Dim 事業所情報 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.特養版_サービス種類))
                                Dim strエレベータ = IIf(0 < fc.ToInt(事業所情報.詳細_小規模特養_施設区分_ユニット型, False), "3.ユニット型個室", "1.従来型個室")
                                Dim アレ_area() = New Boolean(31) {}
                                アレ_area(1) = True
                                月末付近の日 = New cV4_月間スケジュール54_小規模特養(予定または実績モード, 対象サービス種類, False, Guid.NewGuid.ToString, 月単位.PK_メイン,
                                                            月単位.FK_利用者, 月単位.対象年月, 事業所情報, m請求計算情報.公費リスト, アレ_area, "", strサービスヨーカイゴ, strエレベータ, "", False, False, False, False, False, False, "1.なし", "1.なし", "1.なし", "1.なし",
                                                       False, False, False, "1.なし", False, False, False, False, False, False, False, False, False, False, "1.なし", "1.なし", False, False, False, "")
                                月末付近の日.Set日付(予定または実績モード, 1, 0, "")
                                For Each 付帯サービスのコード In 月末付近の日.Get付帯_サービスコード_リスト(False)
                                    月末付近の日.Set日付_付帯サービス(予定または実績モード, 1, 0, 付帯サービスのコード)
                                Next
                            End If

                        ElseIf m認証.Is認証_生活介護版_GH Then
                            Dim アレ_area() = New Boolean(31) {}
                            アレ_area(1) = True
                            ' In the 支援-only case the preventive group home class is built. It is
                            ' keyed by the converted type that was chosen above.
                            If blnIs居宅_支援Only Then
                                月末付近の日 = New cV4_月間スケジュール37_予防認知GH(予定または実績モード, 対象サービス種類, True, Guid.NewGuid.ToString, 月単位.PK_メイン,
                                     月単位.FK_利用者, 月単位.対象年月, mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(対象サービス種類)), m請求計算情報.公費リスト, アレ_area, strサービスヨーカイゴ, "", False, False, False, "1.なし", "1.なし", "1.なし", False)

                            Else
                                月末付近の日 = New cV4_月間スケジュール32_認知GH(予定または実績モード, 対象サービス種類, True, Guid.NewGuid.ToString, 月単位.PK_メイン,
                                     月単位.FK_利用者, 月単位.対象年月, mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(対象サービス種類)), m請求計算情報.公費リスト, アレ_area, strサービスヨーカイゴ, "", False, False, False, False, "1.なし", "1.なし", "1.なし", "1.なし", False)
                            End If

                            月末付近の日.Set日付(予定または実績モード, 1, 0, "")


                        ElseIf m認証.Is認証_生活介護版_特定施設 Then
                            Dim アレ_area() = New Boolean(31) {}
                            アレ_area(1) = True

                            対象サービス種類 = fc_.特定施設版_サービス種類

                            ' A 地域密着型 facility builds its own class. Otherwise the standard 特定施設
                            ' class is built.
                            If m認証.Is認証_生活介護版_地域密着型特定施設 Then
                                月末付近の日 = New cV4_月間スケジュール36_地域密着型特定施設(予定または実績モード, 対象サービス種類, True, Guid.NewGuid.ToString, 月単位.PK_メイン,
                                     月単位.FK_利用者, 月単位.対象年月, mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(対象サービス種類)), m請求計算情報.公費リスト, アレ_area, strサービスヨーカイゴ, "", False, False, False,
                                                                                    "1.なし", "1.なし", "1.なし")
                            Else
                                月末付近の日 = New cV4_月間スケジュール33_特定施設(予定または実績モード, 対象サービス種類, True, Guid.NewGuid.ToString, 月単位.PK_メイン,
                                     月単位.FK_利用者, 月単位.対象年月, mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(対象サービス種類)), m請求計算情報.公費リスト, アレ_area, strサービスヨーカイゴ, "", False, False, False, "1.なし", "1.なし", "1.なし")
                            End If

                            月末付近の日.Set日付(予定または実績モード, 1, 0, "")


                        ElseIf fc.Is介護医療院版 Then
                            Dim 事業所情報 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(55))
                            Dim strエレベータ = IIf(0 < fc.ToInt(事業所情報.詳細_介護医療院_施設区分_ユニット型, False), "3.ユニット型個室", "1.従来型個室")

                            Dim アレ_area() = New Boolean(31) {}
                            アレ_area(1) = True
                            月末付近の日 = New cV4_月間スケジュール55_介護医療院(予定または実績モード, 対象サービス種類, False, Guid.NewGuid.ToString, 月単位.PK_メイン,
                                                            月単位.FK_利用者, 月単位.対象年月, 事業所情報, m請求計算情報.公費リスト, アレ_area, strサービスヨーカイゴ, strエレベータ, "", False, False, False, False, "1.なし", "1.なし", False, False, False, "1.なし",
                                                       False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, "1.なし", "1.なし", "1.なし", False, "")
                            月末付近の日.Set日付(予定または実績モード, 1, 0, "")
                            For Each 付帯サービスのコード In 月末付近の日.Get付帯_サービスコード_リスト(False)
                                月末付近の日.Set日付_付帯サービス(予定または実績モード, 1, 0, 付帯サービスのコード)
                            Next
                        End If

                        ' The new record is appended to the shared list. As 月末付近の日, it receives
                        ' every code written below.
                        m請求計算情報.DB提供票_月間_リスト.Add(月末付近の日)
                    End If
                End If

                '■ターミナルケア加算を書き込む(日付指定)
                Dim keya_ターミナルケア加算_看取り介護加算_1 As String = cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ１
                Dim keya_ターミナルケア加算_看取り介護加算_2 As String = cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ２
                Dim keya_ターミナルケア加算_看取り介護加算_3 As String = cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ３

                ' By default the a-keys are the Ⅰ end-of-life codes and the b-keys are the Ⅱ
                ' codes. The a-keys are written and, for 特養 only, the b-keys are zeroed.
                Dim keyb_ターミナルケア加算_看取り介護加算_1 As String = cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ１
                Dim keyb_ターミナルケア加算_看取り介護加算_2 As String = cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ２
                Dim keyb_ターミナルケア加算_看取り介護加算_3 As String = cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ３

                ' For 老健, the a-keys become the terminal-care codes of the variant chosen by the
                ' facility flag. The b-keys are not used for 老健.
                If fc.Is老健版 Then
                    keya_ターミナルケア加算_看取り介護加算_1 = IIf(blnIs特養版_4ヶ月ルール前, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算１２, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算１１)
                    keya_ターミナルケア加算_看取り介護加算_2 = IIf(blnIs特養版_4ヶ月ルール前, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２２, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算２１)
                    keya_ターミナルケア加算_看取り介護加算_3 = IIf(blnIs特養版_4ヶ月ルール前, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３２, cV4_月間スケジュール52_保健施設.Codeターミナルケア加算３１)

                ElseIf fc.Is特養版 Then
                    ' When the dialog's class is Ⅱ, the two groups swap. Ⅱ is written, and the Ⅰ
                    ' codes are zeroed so that only one class remains.
                    If 看取り介護加算_区分 = 請求Utility.看取り介護加算_区分.Ⅱ Then
                        keya_ターミナルケア加算_看取り介護加算_1 = cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ１
                        keya_ターミナルケア加算_看取り介護加算_2 = cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ２
                        keya_ターミナルケア加算_看取り介護加算_3 = cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅱ３

                        keyb_ターミナルケア加算_看取り介護加算_1 = cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ１
                        keyb_ターミナルケア加算_看取り介護加算_2 = cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ２
                        keyb_ターミナルケア加算_看取り介護加算_3 = cV4_月間スケジュール51_福祉施設.Code看取り介護加算Ⅰ３
                    End If
                ElseIf fc.Is生活介護版 Then
                    If m認証.Is認証_生活介護版_GH Then
                        keya_ターミナルケア加算_看取り介護加算_1 = cV4_月間スケジュール32_認知GH.Code看取り介護加算１
                        keya_ターミナルケア加算_看取り介護加算_2 = cV4_月間スケジュール32_認知GH.Code看取り介護加算２
                        keya_ターミナルケア加算_看取り介護加算_3 = cV4_月間スケジュール32_認知GH.Code看取り介護加算３
                    ElseIf m認証.Is認証_生活介護版_特定施設 Then
                        keya_ターミナルケア加算_看取り介護加算_1 = cV4_月間スケジュール33_特定施設.Code看取り介護加算１
                        keya_ターミナルケア加算_看取り介護加算_2 = cV4_月間スケジュール33_特定施設.Code看取り介護加算２
                        keya_ターミナルケア加算_看取り介護加算_3 = cV4_月間スケジュール33_特定施設.Code看取り介護加算３
                    End If
                End If

                ' With a start date set, all three a-codes are added to the target record's option
                ' list and given count 1 at slot 32. For 特養, the other class is then zeroed on the
                ' same record.
                If mAdo.isNullDate(月単位.ターミナルケア加算_開始日) = False Then

                    月末付近の日._Addオプション_サービスコード(keya_ターミナルケア加算_看取り介護加算_1)
                    月末付近の日.Set日付(予定または実績モード, 32, 1, keya_ターミナルケア加算_看取り介護加算_1)
                    月末付近の日._Addオプション_サービスコード(keya_ターミナルケア加算_看取り介護加算_2)
                    月末付近の日.Set日付(予定または実績モード, 32, 1, keya_ターミナルケア加算_看取り介護加算_2)
                    月末付近の日._Addオプション_サービスコード(keya_ターミナルケア加算_看取り介護加算_3)
                    月末付近の日.Set日付(予定または実績モード, 32, 1, keya_ターミナルケア加算_看取り介護加算_3)
                    If fc.Is特養版 Then
                        月末付近の日.Set日付(予定または実績モード, 32, 0, keyb_ターミナルケア加算_看取り介護加算_1)
                        月末付近の日.Set日付(予定または実績モード, 32, 0, keyb_ターミナルケア加算_看取り介護加算_2)
                        月末付近の日.Set日付(予定または実績モード, 32, 0, keyb_ターミナルケア加算_看取り介護加算_3)
                    End If
                End If

                ' Pass two handles only add-ons with a parsable date. 老健 入所前後 codes are collected
                ' for the priority step, and the 特養 pre-discharge date is stored for its own step.
                ' Every other code is written to records of the target service type.
                Dim lst入所前後訪問指導加算 As New List(Of String())
                For Each gat In lst単独算定可能な加算
                    If Not DateJpModule.IsDate(gat(0)) Then
                        Continue For
                    End If
                    Dim 加算認定日 As DateTime = DateJp.CDate(gat(0))
                    Dim key_加算 As String = gat(1)

                    If fc.Is老健版 AndAlso ServiceCodeManager.Is入所前後訪問指導加算(key_加算) Then
                        'ppありの仮入力
                        lst入所前後訪問指導加算.Add(gat)
                    ElseIf fc.Is特養版 AndAlso key_加算 = cV4_月間スケジュール51_福祉施設.Code退所前訪問相談援助加算 Then
                        月単位.退所前後訪問相談援助加算_訪問日1 = 加算認定日
                    Else
                        For Each dbRec As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                            If 対象サービス種類 = dbRec.intサービス種類 Then
                            Else
                                Continue For
                            End If
                            ' In the three blocks below, a monthly date field is filled from this
                            ' date only if it is empty. A date kept from prefill or from an
                            ' earlier entry therefore wins.
                            Dim aaa = 加算認定日
                            If fc.Is特養版 AndAlso key_加算 = cV4_月間スケジュール51_福祉施設.Code退所後訪問相談援助加算 Then
                                If mAdo.isNullDate(月単位.退所前後訪問相談援助加算_訪問日3) Then
                                    月単位.退所前後訪問相談援助加算_訪問日3 = aaa
                                End If
                            End If


                            If fc.Is老健版 Then
                                If key_加算 = cV4_月間スケジュール52_保健施設.Code地域連携診療計画加算１ OrElse
                                    key_加算 = cV4_月間スケジュール52_保健施設.Code地域連携診療計画加算２ Then
                                    If mAdo.isNullDate(月単位.地域連携診療計画加算用_退院日) Then
                                        月単位.地域連携診療計画加算用_退院日 = aaa
                                    End If
                                End If
                                If key_加算 = cV4_月間スケジュール52_保健施設.Codeかかりつけ医連携薬剤調整加算 Then
                                    If mAdo.isNullDate(月単位.かかりつけ医連携調整加算用_報告日) Then
                                        月単位.かかりつけ医連携調整加算用_報告日 = aaa
                                    End If
                                End If
                            End If

                            If fc.Is介護医療院版 Then
                                If key_加算 = cV4_月間スケジュール55_介護医療院.Code退所前訪問指導加算 Then
                                    If mAdo.isNullDate(月単位.退所前訪問指導加算_訪問日1) Then
                                        月単位.退所前訪問指導加算_訪問日1 = aaa
                                    Else
                                        ' The second visit date is stored only when the first is
                                        ' already set and different. A repeated date never fills
                                        ' both fields.
                                        If mAdo.isNullDate(月単位.退所前訪問指導加算_訪問日2) AndAlso 月単位.退所前訪問指導加算_訪問日1 <> aaa Then
                                            月単位.退所前訪問指導加算_訪問日2 = aaa
                                        End If

                                    End If
                                End If

                                If key_加算 = cV4_月間スケジュール55_介護医療院.Code退所後訪問指導加算 Then
                                    If mAdo.isNullDate(月単位.退所後訪問指導加算_訪問日) Then
                                        月単位.退所後訪問指導加算_訪問日 = aaa
                                    End If
                                End If

                            End If

                            ' A date outside the target month is replaced by fc.d日付関係.月初 of that
                            ' date, and the day number of the result is what gets written. For
                            ' example, a date on the 15th of the previous month ends up as day 1.
                            If .対象年月 = fc.d日付関係.西暦YM_Int(aaa) Then
                                'Ok
                            Else
                                aaa = fc.d日付関係.月初(aaa)
                            End If

                            ' If the date is still empty after the month check, nothing is written
                            ' for this record.
                            If mAdo.isNullDate(aaa) Then
                                Continue For
                            End If

                            月末付近の日._Addオプション_サービスコード(key_加算)
                            月末付近の日.Set日付(予定または実績モード, fc.d日付関係.日付D_Int(aaa), 1, key_加算)

                            ' The 介護医療院 pre-discharge visit may keep two days, so its other days
                            ' are left alone. Every other code is zeroed on all days except the
                            ' written one, leaving exactly one day.
                            If fc.Is介護医療院版 AndAlso key_加算 = cV4_月間スケジュール55_介護医療院.Code退所前訪問指導加算 Then

                            Else
                                For d As Integer = 1 To 31
                                    If fc.d日付関係.日付D_Int(aaa) <> d Then '指定日のものがあればクリアしない
                                        月末付近の日.Set日付(予定または実績モード, d, 0, key_加算)
                                    End If
                                Next
                            End If

                        Next
                    End If
                Next

                ' Only records of the target service type that have at least one entered service
                ' code are selected. Get_サービスコード入力済み is cast to Boolean and its true values are
                ' counted; the result is ordered by service type.
                Dim lst訪問日優先加算 As cV4_提供票_月間DB_データ() = m請求計算情報.DB提供票_月間_リスト.Where(
                        Function(a) _
                            対象サービス種類 = a.intサービス種類 AndAlso
                            0 < (Enumerable.Cast(Of Boolean)(a.Get_サービスコード入力済み(予定または実績モード))).Count(
                                Function(c) c)).OrderBy(Function(b) b.intサービス種類).ToArray

                If Enumerable.Any(lst訪問日優先加算) Then

                    ' The date of the first collected 入所前後 entry becomes the stored visit date.
                    ' The priority order is Ⅰ1, Ⅰ2, Ⅱ1, Ⅱ2 for class Ⅰ and Ⅱ first otherwise. The
                    ' first code in that order that was collected is passed on as the preferred
                    ' code.
                    If Enumerable.Any(Of String())(lst入所前後訪問指導加算) Then
                        月単位.入所前後訪問指導加算_訪問日 = DateJp.CDate(lst入所前後訪問指導加算(0)(0))

                        Dim lst入所前後訪問指導加算_優先コード As New List(Of String)
                        If .入所前後訪問指導加算_区分 = 請求Utility.入所前後訪問指導加算_区分.Ⅰ Then
                            lst入所前後訪問指導加算_優先コード.Add(cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅰ１)
                            lst入所前後訪問指導加算_優先コード.Add(cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅰ２)
                            lst入所前後訪問指導加算_優先コード.Add(cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅱ１)
                            lst入所前後訪問指導加算_優先コード.Add(cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅱ２)
                        Else
                            lst入所前後訪問指導加算_優先コード.Add(cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅱ１)
                            lst入所前後訪問指導加算_優先コード.Add(cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅱ２)
                            lst入所前後訪問指導加算_優先コード.Add(cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅰ１)
                            lst入所前後訪問指導加算_優先コード.Add(cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅰ２)
                        End If

                        Dim 優先する入所前後訪問指導加算 = lst入所前後訪問指導加算_優先コード.First(Function(c) lst入所前後訪問指導加算.Any(Function(aaa) aaa(1) = c))

                        ' Set訪問日優先加算 is given the target month, the selected records, the visit
                        ' date, every collected 入所前後 key and the preferred code.
                        Set訪問日優先加算(.対象年月, lst訪問日優先加算, 月単位.入所前後訪問指導加算_訪問日, False, (From aaa In lst入所前後訪問指導加算 Select aaa(1)).ToArray, True,
                            優先する入所前後訪問指導加算)
                    End If
                    ' The 特養 pre-discharge date, stored in pass two or kept from before, goes
                    ' through the same priority writer with its single code.
                    If Not mAdo.isNullDate(月単位.退所前後訪問相談援助加算_訪問日1) Then
                        Set訪問日優先加算(.対象年月, lst訪問日優先加算, 月単位.退所前後訪問相談援助加算_訪問日1, True,
                                                New String() {cV4_月間スケジュール51_福祉施設.Code退所前訪問相談援助加算}, False, Nothing)

                    End If
                End If

                ' The level comes from the office info for the target type and month. When it is
                ' above 1, the matching four-character code is added to the target record at slot
                ' 32 with count 1. It is written under 実績 whatever the current mode.
                Dim iレベル As Integer = fc.ToInt(cCashJigyosyo.f_Get介護職員処遇改善加算From事業所情報(対象サービス種類, .対象年月, Nothing), False)
                If 1 < iレベル Then
                    Dim plus_doui_key As String = c介護職員処遇改善_加算率.f_get介護職員処遇改善_コード4桁(対象サービス種類, iレベル, .対象年月)
                    If 月末付近の日 IsNot Nothing Then
                        月末付近の日._Addオプション_サービスコード(plus_doui_key)
                        月末付近の日.Set日付(FCLib.en.プランまたは実績.実績, 32, 1, plus_doui_key)
                    End If
                End If
            End If

            ' For 特養 and 特定施設, add-ons that cannot be claimed together are reset on a reference
            ' list and then copied back. The reference list is the room-info list in plan mode and
            ' the record-reflected list in actual mode.
            If fc.Is特養版 OrElse m認証.Is認証_生活介護版_特定施設 Then
                Dim dbList As List(Of cV4_提供票_月間DB_データ)
                If 予定または実績モード = FCLib.en.プランまたは実績.予定 Then
                    dbList = UriPro.DB提供票_部屋情報のみ反映_リスト
                Else
                    dbList = UriPro.DB提供票_記録から反映後_リスト
                End If
                ' The reference list is cleared with the dialog's 継続支援 or 提供体制強化 choice, so the
                ' counts copied next already respect that choice.
                c利用者_プロパティ.Clear提供票_同時算定不可(予定または実績モード, dbList, 月単位.継続支援加算Orサービス提供体制強化加算)

                For Each recNew As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
                    ' Records are paired by service type, and the first reference record of that
                    ' type is used. A record with no counterpart is only logged and left
                    ' unchanged.
                    Dim recOld = dbList.FirstOrDefault(Function(aaa) aaa.intサービス種類 = recNew.intサービス種類)
                    If recOld Is Nothing Then
                        Debug.WriteLine("★対応する既定の月間情報が見つかりません。")
                        Continue For
                    End If

                    For Each コード As String In recNew.Getオプション_サービスコード_リスト
                        ' Only codes for which Is同時算定不可の加算可否 returns a value are copied. Codes
                        ' where it returns Nothing keep the counts written by this method.
                        Dim R As Boolean? = c利用者_プロパティ.Is同時算定不可の加算可否(recNew.intサービス種類, コード, 月単位.継続支援加算Orサービス提供体制強化加算)
                        If R.HasValue = False Then
                            Continue For
                        End If
                        ' Days 1 to 31 are copied from the reference record, overwriting what the
                        ' dialog produced for that code. Slot 32 is not copied.
                        For d As Integer = 1 To 31
                            Dim bb = recOld.Get日付(予定または実績モード, d, コード)
                            recNew.Set日付(予定または実績モード, d, bb, コード)
                        Next

                    Next
                Next
            End If
        End With
        End Using

        ' Billing is recalculated after the dialog is disposed and every write is finished. The
        ' refresh flag is then set so that dispViewMain redraws from the new totals.
        calc請求計算()
        mIsNeedRefreshView = True
        dispViewMain()
    End Sub


End Class
