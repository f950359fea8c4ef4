' A dialog for entering dates, categories and remarks for a set of billing add-ons (加算). It checks
' them when OK is pressed and then copies them into the form's own fields. OK_Button_Click first
' calls screen2data_各日付など, then checks each visible group in a fixed order, stopping at the first
' failure with a message box. Changes to the terminal-care dates or the death date recompute the
' period labels through cV4_請求_月単位情報.Calcターミナケア加算期間. The death-date handler may copy its value
' into the end date while is警告メッセージを抑止 is raised. The clear handler resets the dates of whichever
' group holds the clicked button, and Load only calls initControls.
Option Strict Off

Imports FCLib.fc.日付関係
Imports SeltaLor
Imports FCLib.fc.定数

Partial Public Class dlg加算情報の登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every check below ends the handler with Exit Sub, so DialogResult stays unset and the dialog
    ''' stays open until the user corrects the input. The field assignments start only after the
    ''' visit-date checks. The 入居継続支援 check near the end comes after the 医療連携, 配置医師, 褥瘡, 看取り and
    ''' 入所前後 fields have already been written.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.screen2data_各日付など()
        ' The terminal-care block runs only when Isターミナルケア体制 is set and at least one of start, end
        ' or death date is filled; with all three empty it is skipped entirely. Once entered, all
        ' three dates are required, with start ≤ end ≤ death and the death date inside 対象年月.
        If Isターミナルケア体制 = True AndAlso (FCLib.mAdo.isNullDate(Me.dateターミナルケア開始日._My日付) AndAlso FCLib.mAdo.isNullDate(Me.dateターミナルケア終了日._My日付) AndAlso FCLib.mAdo.isNullDate(Me.date死亡日._My日付)) = False Then
            If FCLib.mAdo.isNullDate(Me.dateターミナルケア開始日._My日付) Then
                MsgBox("開始日を設定してください。")
                Exit Sub
            End If
            If FCLib.mAdo.isNullDate(Me.dateターミナルケア終了日._My日付) Then
                MsgBox("終了日を設定してください。")
                Exit Sub
            End If
            If Me.dateターミナルケア開始日._My日付 > Me.dateターミナルケア終了日._My日付 Then
                MsgBox("開始日が終了日よりも未来の日付です。")
                Exit Sub
            End If

            If FCLib.mAdo.isNullDate(Me.date死亡日._My日付) Then
                MsgBox("死亡日を設定してください。")
                Exit Sub
            End If
            If 対象年月 <> FCLib.fc.d日付関係.西暦YM_Int(Me.date死亡日._My日付) Then
                MsgBox("死亡日が当月ではありません。")
                Exit Sub
            End If

            If Me.dateターミナルケア終了日._My日付 > Me.date死亡日._My日付 Then
                MsgBox("終了日が死亡日よりも未来の日付です。")
                Exit Sub
            End If

            ' DateDiff counts day boundaries, so a value of 30 means 31 calendar days counted
            ' inclusively: start on the 1st and end on the 31st gives 30 and triggers the prompt.
            ' Answering No aborts the save, while Yes continues with the remaining checks.
            If 30 <= DateDiff(DateInterval.Day, Me.dateターミナルケア開始日._My日付, Me.dateターミナルケア終了日._My日付) Then
                If MsgBoxResult.No = MsgBox("開始日から終了日までの間が31日以上ありますが、続行しますか？", MsgBoxStyle.YesNo) Then Exit Sub
            End If
            If 30 <= DateDiff(DateInterval.Day, Me.dateターミナルケア開始日._My日付, Me.date死亡日._My日付) Then
                If MsgBoxResult.No = MsgBox("開始日から死亡日までの間が31日以上ありますが、続行しますか？", MsgBoxStyle.YesNo) Then Exit Sub
            End If

            ' Category and remarks for 看取り介護加算 are required only when their group is shown, and
            ' only inside the terminal-care block, so they are not checked when all three
            ' terminal-care dates are empty.
            If Me.grp看取り介護加算_摘要.Visible = True Then
                If Me.rb看取り介護加算Ⅰ.Checked = False AndAlso Me.rb看取り介護加算Ⅱ.Checked = False Then
                    MsgBox("「看取り介護加算」の区分を選択してください。")
                    Exit Sub
                End If

                If String.IsNullOrEmpty(Me.txt看取り介護加算_摘要.Text) Then
                    MsgBox("「看取り介護加算」の摘要を設定してください。")
                    Exit Sub
                End If
            End If
        End If

        ' With no visit date, the group passes unless a category is ticked. With a date, the month
        ' may be earlier than 対象年月 but not later. For example, a visit in the month before 対象年月
        ' passes, and one in the following month is rejected. A category is then required.
        If Me.grp入所前後訪問指導加算.Visible = True Then
            If FCLib.mAdo.isNullDate(Me.date入所前後訪問指導加算_算定日._My日付) Then
                If Me.rb入所前後訪問指導加算Ⅰ.Checked = True OrElse Me.rb入所前後訪問指導加算Ⅱ.Checked = True Then
                    MsgBox("訪問日を設定してください。")
                    Exit Sub
                End If
            Else
                If FCLib.fc.d日付関係.西暦YM_Int(Me.date入所前後訪問指導加算_算定日._My日付) > 対象年月 Then
                    MsgBox("訪問日が算定当月ではありません。算定する月で実績登録をしてください。")
                    Exit Sub
                End If
                If Me.rb入所前後訪問指導加算Ⅰ.Checked = False AndAlso Me.rb入所前後訪問指導加算Ⅱ.Checked = False Then
                    MsgBox("「入所前後訪問指導加算」の区分を選択してください。")
                    Exit Sub
                End If
            End If
        End If

        ' The flag and 対象日 are shared by all the visit-date blocks below, and each block resets
        ' the flag to False before scanning, so a hit from an earlier date cannot leak into a
        ' later one.
        Dim is他科受診時費用_対象日に算定 As Boolean = False
        Dim 対象日 As MyDate
        '--------------------------------------------------
        If Me.grp退所前訪問指導加算.Visible = True Then
            If FCLib.mAdo.isNullDate(Me.date退所前訪問指導加算_算定日1._My日付) = False Then
                If FCLib.fc.d日付関係.西暦YM_Int(Me.date退所前訪問指導加算_算定日1._My日付) <> 対象年月 Then
                    MsgBox("訪問日が算定当月ではありません。算定する月で実績登録をしてください。")
                    Exit Sub
                End If
                If FCLib.fc.Is介護医療院版 Then
                    is他科受診時費用_対象日に算定 = False
                    対象日 = Me.date退所前訪問指導加算_算定日1
                    For Each p As cV4_提供票_月間DB_データ In Me.DB提供票_リスト
                        ' Only the day of the month is passed, for example 15 for the 15th. The
                        ' month check just above is what ties that day to 対象年月. The loop stops at
                        ' the first record that reports a charge.
                        If p.Is他科受診時費用_対象日に算定(予定または実績モード, 対象日._My日付.Day) = True Then
                            is他科受診時費用_対象日に算定 = True
                            Exit For
                        End If
                    Next
                    If is他科受診時費用_対象日に算定 = True Then
                        MsgBox(対象日._My日付.Day.ToString & "日は、他科受診時費用が算定されているため、設定できません。")
                        対象日.Focus()
                        Exit Sub
                    End If
                End If
            End If
            If FCLib.mAdo.isNullDate(Me.date退所前訪問指導加算_算定日2._My日付) = False Then
                If FCLib.fc.d日付関係.西暦YM_Int(Me.date退所前訪問指導加算_算定日2._My日付) <> 対象年月 Then
                    MsgBox("訪問日が算定当月ではありません。算定する月で実績登録をしてください。")
                    Exit Sub
                End If
                If FCLib.fc.Is介護医療院版 Then
                    is他科受診時費用_対象日に算定 = False
                    対象日 = Me.date退所前訪問指導加算_算定日2
                    For Each p As cV4_提供票_月間DB_データ In Me.DB提供票_リスト
                        If p.Is他科受診時費用_対象日に算定(予定または実績モード, 対象日._My日付.Day) = True Then
                            is他科受診時費用_対象日に算定 = True
                            Exit For
                        End If
                    Next
                    If is他科受診時費用_対象日に算定 = True Then
                        MsgBox(対象日._My日付.Day.ToString & "日は、他科受診時費用が算定されているため、設定できません。")
                        対象日.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        If Me.grp退所後訪問指導加算.Visible = True Then
            If FCLib.mAdo.isNullDate(Me.date退所後訪問指導加算_算定日._My日付) = False Then
                If FCLib.fc.d日付関係.西暦YM_Int(Me.date退所後訪問指導加算_算定日._My日付) <> 対象年月 Then
                    MsgBox("訪問日が算定当月ではありません。算定する月で実績登録をしてください。")
                    Exit Sub
                End If
                If FCLib.fc.Is介護医療院版 Then
                    is他科受診時費用_対象日に算定 = False
                    対象日 = Me.date退所後訪問指導加算_算定日
                    For Each p As cV4_提供票_月間DB_データ In Me.DB提供票_リスト
                        If p.Is他科受診時費用_対象日に算定(予定または実績モード, 対象日._My日付.Day) = True Then
                            is他科受診時費用_対象日に算定 = True
                            Exit For
                        End If
                    Next
                    If is他科受診時費用_対象日に算定 = True Then
                        MsgBox(対象日._My日付.Day.ToString & "日は、他科受診時費用が算定されているため、設定できません。")
                        対象日.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' This group compares with > rather than <>, so, like 入所前後訪問指導加算, a date in an earlier
        ' month is accepted and only a later month is rejected.
        If Me.grp退所前訪問相談援助加算.Visible = True Then
            If FCLib.mAdo.isNullDate(Me.date退所前訪問相談援助加算_算定日._My日付) = False Then
                If FCLib.fc.d日付関係.西暦YM_Int(Me.date退所前訪問相談援助加算_算定日._My日付) > 対象年月 Then
                    MsgBox("訪問日が算定当月ではありません。算定する月で実績登録をしてください。")
                    Exit Sub
                End If
            End If
        End If

        If Me.grp退所後相談援助加算.Visible = True Then
            If FCLib.mAdo.isNullDate(Me.date退所後相談援助加算_算定日._My日付) = False Then
                If FCLib.fc.d日付関係.西暦YM_Int(Me.date退所後相談援助加算_算定日._My日付) <> 対象年月 Then
                    MsgBox("訪問日が算定当月ではありません。算定する月で実績登録をしてください。")
                    Exit Sub
                End If
            End If
        End If

        ' This group and the next three have no month check. Only the 他科受診時費用 day conflict is
        ' tested, and only in the 介護医療院 edition. A date in another month is therefore tested by
        ' its day number alone.
        If Me.grp退所時指導加算.Visible = True Then
            If FCLib.mAdo.isNullDate(Me.date退所時指導加算_算定日._My日付) = False Then
                If FCLib.fc.Is介護医療院版 Then
                    is他科受診時費用_対象日に算定 = False
                    対象日 = Me.date退所時指導加算_算定日
                    For Each p As cV4_提供票_月間DB_データ In Me.DB提供票_リスト
                        If p.Is他科受診時費用_対象日に算定(予定または実績モード, 対象日._My日付.Day) = True Then
                            is他科受診時費用_対象日に算定 = True
                            Exit For
                        End If
                    Next
                    If is他科受診時費用_対象日に算定 = True Then
                        MsgBox(対象日._My日付.Day.ToString & "日は、他科受診時費用が算定されているため、設定できません。")
                        対象日.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If
        If Me.grp退所時情報提供加算.Visible = True Then
            If FCLib.mAdo.isNullDate(Me.date退所時情報提供加算_算定日._My日付) = False Then
                If FCLib.fc.Is介護医療院版 Then
                    is他科受診時費用_対象日に算定 = False
                    対象日 = Me.date退所時情報提供加算_算定日
                    For Each p As cV4_提供票_月間DB_データ In Me.DB提供票_リスト
                        If p.Is他科受診時費用_対象日に算定(予定または実績モード, 対象日._My日付.Day) = True Then
                            is他科受診時費用_対象日に算定 = True
                            Exit For
                        End If
                    Next
                    If is他科受診時費用_対象日に算定 = True Then
                        MsgBox(対象日._My日付.Day.ToString & "日は、他科受診時費用が算定されているため、設定できません。")
                        対象日.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If
        If Me.grp退所前連携加算.Visible = True Then
            If FCLib.mAdo.isNullDate(Me.date退所前連携加算_算定日._My日付) = False Then
                If FCLib.fc.Is介護医療院版 Then
                    is他科受診時費用_対象日に算定 = False
                    対象日 = Me.date退所前連携加算_算定日
                    For Each p As cV4_提供票_月間DB_データ In Me.DB提供票_リスト
                        If p.Is他科受診時費用_対象日に算定(予定または実績モード, 対象日._My日付.Day) = True Then
                            is他科受診時費用_対象日に算定 = True
                            Exit For
                        End If
                    Next
                    If is他科受診時費用_対象日に算定 = True Then
                        MsgBox(対象日._My日付.Day.ToString & "日は、他科受診時費用が算定されているため、設定できません。")
                        対象日.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If
        If Me.grp老人訪問看護指示加算.Visible = True Then
            If FCLib.mAdo.isNullDate(Me.date老人訪問看護指示加算_算定日._My日付) = False Then
                If FCLib.fc.Is介護医療院版 Then
                    is他科受診時費用_対象日に算定 = False
                    対象日 = Me.date老人訪問看護指示加算_算定日
                    For Each p As cV4_提供票_月間DB_データ In Me.DB提供票_リスト
                        If p.Is他科受診時費用_対象日に算定(予定または実績モード, 対象日._My日付.Day) = True Then
                            is他科受診時費用_対象日に算定 = True
                            Exit For
                        End If
                    Next
                    If is他科受診時費用_対象日に算定 = True Then
                        MsgBox(対象日._My日付.Day.ToString & "日は、他科受診時費用が算定されているため、設定できません。")
                        対象日.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' An empty remark is allowed. A non-empty one must be exactly 12 characters long; only the
        ' length is checked here.
        If String.IsNullOrEmpty(Me.txt褥瘡マネジメント加算.Text) = False Then
            If Me.txt褥瘡マネジメント加算.Text.Length <> 12 Then
                MsgBox("「褥瘡マネジメント加算」の摘要は数値12桁です。")
                Exit Sub
            End If
        End If

        Dim 加算グループボックス() As GroupBox
        加算グループボックス = {Me.grp入所前後訪問指導加算, Me.grp退所前訪問相談援助加算, Me.grp退所前連携加算, Me.grp退所時相談援助加算, _
            Me.grp退所時情報提供加算, Me.grp退所後相談援助加算, Me.grp老人訪問看護指示加算, Me.grp認知症情報提供加算, Me.grp地域連携診療計画加算, Me.grpかかりつけ医連携調整加算, Me.grp退所前訪問指導加算, Me.grp退所後訪問指導加算, Me.grp退所時指導加算}
        For Each 加算 As GroupBox In 加算グループボックス
            If 加算.Visible = True Then
                For Each ctrl As Control In 加算.Controls
                    If TypeOf (ctrl) Is MyDate AndAlso "date" = Mid(ctrl.Name, 1, 4) Then
                        Dim x日付コントロール As MyDate = CType(ctrl, MyDate)
                        If FCLib.mAdo.isNullDate(x日付コントロール._My日付) = False Then
                            If FCLib.fc.d日付関係.西暦YM_Int(x日付コントロール._My日付) <> 対象年月 Then
                            End If
                        End If
                    End If
                Next
            End If
        Next

        ' The field starts at 算定しない and stays there when none of the three radio buttons is
        ' checked. It is left unchanged when the group is hidden.
        If Me.grp医療機関連携加算.Visible = True Then
            Me.Is医療連携加算_算定あり = cV4_請求_利用者情報.en医療連携加算_算定方法.算定しない
            If Me.radio医療機関連携加算_算定する.Checked = True Then
                Me.Is医療連携加算_算定あり = cV4_請求_利用者情報.en医療連携加算_算定方法.一ヶ月または両方の期間に算定する
            ElseIf Me.radio医療機関連携加算_月の前半のみ算定する.Checked = True Then
                Me.Is医療連携加算_算定あり = cV4_請求_利用者情報.en医療連携加算_算定方法.月の前半のみ算定する
            ElseIf Me.radio医療機関連携加算_月の後半のみ算定する.Checked = True Then
                Me.Is医療連携加算_算定あり = cV4_請求_利用者情報.en医療連携加算_算定方法.月の後半のみ算定する
            End If
        End If

        If Me.grp配置医師緊急時対応加算.Visible = True Then
            ' Both remark fields pass through EncodeChar with True before being stored, and this
            ' happens only while the group is visible.
            Me.配置医師緊急時対応加算_早朝夜間_摘要 = FCLib.fc.s文字関係.EncodeChar(Me.txt配置医師緊急時対応加算_早朝夜間.Text, True)
            Me.配置医師緊急時対応加算_深夜_摘要 = FCLib.fc.s文字関係.EncodeChar(Me.txt配置医師緊急時対応加算_深夜.Text, True)
        End If

        If Me.grp褥瘡マネジメント加算.Visible = True Then Me.褥瘡マネジメント加算_摘要 = FCLib.fc.s文字関係.EncodeChar(Me.txt褥瘡マネジメント加算.Text, True)

        If Me.grp看取り介護加算_摘要.Visible = True Then
            Me.看取り介護加算_摘要 = FCLib.fc.s文字関係.EncodeChar(Me.txt看取り介護加算_摘要.Text, True)

            ' The check inside the terminal-care block guarantees one category is ticked only when
            ' that block ran. Otherwise, with neither ticked, the previous category value is kept.
            If Me.rb看取り介護加算Ⅰ.Checked = True Then
                Me.看取り介護加算_区分 = 請求Utility.看取り介護加算_区分.Ⅰ
            ElseIf Me.rb看取り介護加算Ⅱ.Checked = True Then
                Me.看取り介護加算_区分 = 請求Utility.看取り介護加算_区分.Ⅱ
            End If
        End If

        ' Anything other than Ⅰ, including neither button checked, is stored as Ⅱ. A visible group
        ' with no date and no category passes the earlier check and ends up here as Ⅱ.
        If Me.grp入所前後訪問指導加算.Visible = True Then
            If Me.rb入所前後訪問指導加算Ⅰ.Checked = True Then
                Me.入所前後訪問指導加算_区分 = 請求Utility.入所前後訪問指導加算_区分.Ⅰ
            Else
                Me.入所前後訪問指導加算_区分 = 請求Utility.入所前後訪問指導加算_区分.Ⅱ
            End If
        End If

        ' SelectedValue is read whatever the group's visibility and converted implicitly under
        ' Option Strict Off. Integer.MinValue marks "nothing selected" and is rejected only when
        ' the group is visible. The value, MinValue included, is then always copied into
        ' 継続支援加算Orサービス提供体制強化加算.
        Dim 入居継続支援加算を含むサービス提供体制強化加算 As Integer = Me.My同時算定不可加算_入居継続支援Orサービス提供体制強化.SelectedValue
        If Me.grp入居継続支援加算Andサービス提供体制強化加算.Visible Then
            If 入居継続支援加算を含むサービス提供体制強化加算 = Integer.MinValue Then
                ' The caption is shown in the message with its "■" characters removed.
                MsgBox(String.Format("「{0}」が選択されていません。", Me.grp入居継続支援加算Andサービス提供体制強化加算.Text.Replace("■", "")))
                Exit Sub
            End If
        End If
        Me.継続支援加算Orサービス提供体制強化加算 = 入居継続支援加算を含むサービス提供体制強化加算

        ' The dialog is closed with OK only when every check above has passed.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' A new, non-null death date is copied into the end date when the death date started out unset
    ''' or the end date is still empty. The suppression flag is raised only around that assignment,
    ''' so any recalculation it causes skips the information message. The explicit call afterwards
    ''' recalculates once more with the flag cleared.
    ''' </summary>
    Private Sub dateターミナルケア死亡日Changed(sender As Object, e As EventArgs) Handles date死亡日._MyTextChanged
        If FCLib.mAdo.isNullDate(Me.date死亡日._My日付) = False Then
            If Me.mIs死亡日_初期値は未設定 OrElse FCLib.mAdo.isNullDate(Me.dateターミナルケア終了日._My日付) Then
                '競合してしまう。
                Me.is警告メッセージを抑止 = True
                Me.dateターミナルケア終了日._My日付 = Me.date死亡日._My日付
                Me.is警告メッセージを抑止 = False
            End If
        End If
        Me.ターミナルケア算定日1Changed(sender, e)
    End Sub
    ''' <summary>
    ''' Calcターミナケア加算期間 returns day counts. A negative days(0) means no billable period, and all four
    ''' labels then show "-日間" with the total in dark red. Otherwise the total is shown in black,
    ''' and each of days(1) to days(3) is shown separately or replaced by "-日間" when negative. For
    ''' example, {12, 5, 7, -1} shows 12, 5 and 7 days and "-日間".
    ''' </summary>
    Private Sub ターミナルケア算定日1Changed(sender As Object, e As EventArgs) Handles dateターミナルケア終了日._MyTextChanged, dateターミナルケア開始日._MyTextChanged
        Dim 算定できない期間表示 As String = "-日間"
        Dim is認証 As Boolean = True
        If is認証 Then
            ' Starts as Nothing, which is DateTime.MinValue; it is tested as a null date after the
            ' call.
            Dim d算定すべき介護職員処遇改善加算を取得するための日付 As DateTime = Nothing
            Dim days As List(Of Integer) = cV4_請求_月単位情報.Calcターミナケア加算期間(Me.FK_利用者, Me.対象年月, Me.DB提供票_リスト, Me.dateターミナルケア開始日._My日付, Me.dateターミナルケア終了日._My日付, Me.date死亡日._My日付, d算定すべき介護職員処遇改善加算を取得するための日付)
            If 0 > days(0) Then
                Me.lbl日間.ForeColor = Color.FromArgb(192, 0, 0)
                Me.lbl日間.Text = 算定できない期間表示
                Me.lbl加算1_期間.Text = 算定できない期間表示
                Me.lbl加算2_期間.Text = 算定できない期間表示
                Me.lbl加算3_期間.Text = 算定できない期間表示
            Else
                Me.lbl日間.ForeColor = Color.Black
                Me.lbl日間.Text = days(0) & "日間"
                Me.lbl加算1_期間.Text = CType(IIf(0 <= days(1), days(1) & "日間", 算定できない期間表示), String)
                Me.lbl加算2_期間.Text = CType(IIf(0 <= days(2), days(2) & "日間", 算定できない期間表示), String)
                Me.lbl加算3_期間.Text = CType(IIf(0 <= days(3), days(3) & "日間", 算定できない期間表示), String)
            End If
            ' Editions other than 特養 and 老健 show an information message when the date is not null
            ' after the call. The message names that date in Japanese-era form and either 医療連携加算
            ' (GH authentication) or 夜間看護体制加算. Mid(…, 2) drops the first character of the group
            ' caption.
            If FCLib.fc.Is特養版 OrElse FCLib.fc.Is老健版 Then
            ElseIf FCLib.mAdo.isNullDate(d算定すべき介護職員処遇改善加算を取得するための日付) = False Then
                If Me.is警告メッセージを抑止 = False Then
                    Dim msg As String = Mid(Me.grpターミナルケア加算.Text, 2) & "は「{0}」の『{1}』が算定されている必要があります。"
                    msg = String.Format(msg, FCLib.fc.d日付関係.和暦YMD(d算定すべき介護職員処遇改善加算を取得するための日付, False), CType(IIf(m認証.Is認証_生活介護版_GH, "医療連携加算", "夜間看護体制加算"), String))
                    MsgBox(msg, MsgBoxStyle.Information)
                End If
            End If
        Else
            Me.lbl日間.ForeColor = Color.FromArgb(192, 0, 0)
            Me.lbl日間.Text = 算定できない期間表示
            Me.lbl加算1_期間.Text = 算定できない期間表示
            Me.lbl加算2_期間.Text = 算定できない期間表示
            Me.lbl加算3_期間.Text = 算定できない期間表示
        End If
    End Sub

    ''' <summary>
    ''' The sender's Parent must be a GroupBox, otherwise CType throws. After confirmation, every
    ''' MyDate directly inside that group is reset to DateTime.MinValue and repainted. Text boxes
    ''' are left as they are, and radio buttons are cleared only for the 入所前後訪問指導加算 button.
    ''' </summary>
    Private Sub btn設定をクリア_Click(sender As Object, e As EventArgs)
        Dim grp As GroupBox = CType(CType(sender, Control).Parent, GroupBox)
        If MsgBoxResult.No = MsgBox(Mid(grp.Text, 2) & "をクリアしますか？", MsgBoxStyle.YesNo) Then Exit Sub

        Dim x As Object
        Dim x日付コントロール As MyDate
        For Each x In grp.Controls
            If TypeOf (x) Is MyDate Then
                x日付コントロール = CType(x, MyDate)
                x日付コントロール._My日付 = System.DateTime.MinValue
                x日付コントロール.Refresh()
            End If
        Next

        If sender Is Me.btn入所前後訪問指導加算_クリア Then
            Me.rb入所前後訪問指導加算Ⅰ.Checked = False
            Me.rb入所前後訪問指導加算Ⅱ.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Loading the form only runs initControls; all control setup happens there.
    ''' </summary>
    Private Sub dlgターミナルケア加算設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        initControls()
    End Sub

End Class
