' Dialog for entering, editing or deleting one care record of the 経口維持加算 type (calculation period,
' 算定区分 and memo) for the selected user. On load, a new record is started from today's date or an
' existing mdata is copied into the controls, and permission flags decide what can be edited.
' Change handlers are attached only after that, so the save button works as an unsaved-changes
' flag. Save and close both run Is必須項目未入力 before SaveData, and SaveData sets m保存成功 so the caller
' knows whether to close. Save and delete both take a DB lock and pass it to s_経過記録や注意事項への保存,
' which writes the progress-record, notes and mail entries.
Imports FCLib

Public Class dケア記録_食事_経口維持加算

    Public mdata As cデータ_ケア記録_経口維持加算
    Private m注意事項など_分類名称 As String = "経口維持加算記録"
    Private m保存成功 As Boolean
    Public Is新規 As Boolean
    Public Shared 利用者_スケジュール As cデータ_利用者_スケジュール情報
    Public 連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)
    Public 選択済み_連絡メール_グループ名 As String

    ''' <summary>
    ''' Returns True to block the save after showing a message for the first failed check. The
    ''' checks run in this order: reporter, record date and time, both period dates, start not after
    ''' end, duplicate period, meal-order overlap, user schedule, then the reflection content and
    ''' mail group.
    ''' </summary>
    Private Function Is必須項目未入力() As Boolean
        If "" = MyCombo職員情報1._Selected職員Key Then
            MsgBox("報告者を選択してください。")
            Return True
        End If

        If DateJpModule.IsDate(date記録日時._My日付) = False OrElse FCLib.mAdo.isNullDate(date記録日時._My日付) Then
            MsgBox("記録日を入力して下さい。")
            Return True
        End If

        If DateJpModule.IsDate(time記録日時.Text) = False OrElse FCLib.mAdo.isNullDate(time記録日時.Text) Then
            MsgBox("記録時間を入力して下さい。")
            Return True
        End If


        If mAdo.isNullDate(date開始日._My日付) Then
            MsgBox("「算定期間の開始日」を入力してください。")
            Return True
        End If
        If mAdo.isNullDate(date終了日._My日付) Then
            MsgBox("「算定期間の終了日」を入力してください。")
            Return True
        End If

        ' Equal dates pass, giving a one-day period.
        If date開始日._My日付 > date終了日._My日付 Then
            MsgBox("算定期間が開始日 <= 終了日ではありません。")
            Return True
        End If


        ' On an update whose period and 算定区分 are both unchanged, the duplicate query is skipped by
        ' jumping to L_期間チェックしない.
        Dim s算定区分 As String = get算定区分()
        If Is新規 = False Then  '更新の場合
            If mdata.開始日 = date開始日._My日付 AndAlso mdata.終了日 = date終了日._My日付 Then
                '算定期間を移動していない
                If mdata.算定区分 = s算定区分 Then
                    '算定区分を変更していない
                    GoTo L_期間チェックしない
                End If
            End If
        End If

        '期間重複チェックする
        Dim adoObj As cAdo

        '同じ期間で同じ区分が存在するか
        Dim s期間 As String = mV4_Ado.SQL_検索_任意のキー_両方の範囲内("開始日", "終了日", date開始日._My日付, date終了日._My日付, True)
        Dim sメッセージ As String = String.Format("指定の期間に「{0}」は、すでに記録済みです。", s算定区分)
        Dim sキー As String = ""
        ' When the record already has a 更新キー, a condition on that key is put in front of the user,
        ' period and 算定区分 conditions.
        If "" <> mdata.更新キー Then sキー = mV4_Ado.SQL_検索_更新キー(mdata.更新キー, True) & " And "
        adoObj = fc.AdoObj_Seq
        ' Any counted row with the same user, an overlapping period and the same 算定区分 blocks the
        ' save.
        If 0 < adoObj.GetRs_SelectCount(cデータ_ケア記録_経口維持加算._TBL名, String.Format(sキー & " [FK_利用者] = '{0}' And {1} And [算定区分] = '{2}'", mFirstCare_共通情報.Selected利用者Key, s期間, s算定区分), "", False) Then
            MsgBox(sメッセージ)
            Return True
        End If

L_期間チェックしない:
        Dim s食事箋_期間重複メッセージ As String
        ' A non-empty message from the meal-order check is only a warning: answering Yes
        ' continues, and only No blocks.
        s食事箋_期間重複メッセージ = cデータ_食事管理情報.f_Get食事箋_経口XX加算の期間と重なっている期間のメッセージ(cデータ_食事管理情報.enum食事箋_経口XX加算_区分.経口維持加算,
                                         mFirstCare_共通情報.Selected利用者Key,
                                         date開始日._My日付,
                                         date終了日._My日付
                                         )
        If "" <> s食事箋_期間重複メッセージ Then
            If MsgBoxResult.No = MsgBox(s食事箋_期間重複メッセージ & vbCr & vbCr & "続行しますか？", MsgBoxStyle.YesNo) Then
                Return True
            End If
        End If


        ' If the schedule check for the start date returns False, the save is blocked with no
        ' message shown here.
        If cケア記録.Is利用者スケジュール存在チェック(date開始日._My日付, mdata.FK_利用者) = False Then
            Return True
        End If

        If chk連絡メールで通知.Checked Or chk注意事項にも反映.Checked Then
            If "" = txt内容.Text Then
                MsgBox("反映する内容が未入力です。")
                Return True
            End If
            If chk連絡メールで通知.Checked Then
                ' Index 0 of the mail group combo counts as no selection.
                If cmb連絡メール_グループ.SelectedItem Is Nothing OrElse 0 = cmb連絡メール_グループ.SelectedIndex Then
                    MsgBox("メールグループを選択してください")
                    Return True
                End If
            End If
        End If

        Return False
    End Function


    ''' <summary>
    ''' is削除 puts a deletion heading stamped with the current date and time in front of txt内容. The
    ''' record's 記録日時 is passed for both date arguments, and the caller's adoObj is passed through
    ''' so the write happens under the lock already held.
    ''' </summary>
    Private Sub s_経過記録や注意事項への保存(ByVal adoObj As cAdo, ByVal is削除 As Boolean)
        Dim s破棄 As String = ""
        If is削除 Then s破棄 = "【ケア記録で削除】記録日時：" & fc.d日付関係.和暦YMDHM(fc.d日付関係.当日()) & vbCr & vbLf
        DB経過記録や注意事項への保存Proc(False,
                             chk注意事項にも反映.Checked, chk連絡メールで通知.Checked,
                             mdata.FK_利用者,
                             mdata.記録日時, mdata.記録日時,
                             m注意事項など_分類名称,
                             mdata.職員コード,
                             s破棄 & txt内容.Text,
                             連絡メール_グループ_リスト,
                             CType(cmb連絡メール_グループ.SelectedItem, cComboData).内部キー,
                             fc.d日付関係.当日(),
                             adoObj)
    End Sub


    ''' <summary>
    ''' Builds the value from the checked radio's position and caption: with 加算Ⅰ checked and caption
    ''' "加算Ⅰ", the result is "1.加算Ⅰ". It is empty when neither radio is checked.
    ''' </summary>
    Private Function get算定区分() As String
        If radio加算Ⅰ.Checked Then Return "1." & radio加算Ⅰ.Text
        If radio加算Ⅱ.Checked Then Return "2." & radio加算Ⅱ.Text
        Return ""
    End Function

    ''' <summary>
    ''' Copies the controls into mdata, then writes it under a DB lock. m保存成功 becomes True only when
    ''' the record write and the related-record write both finish without an exception.
    ''' </summary>
    Private Sub SaveData()
        m保存成功 = False
        mdata.設定画面ID = cケア記録.ケア記録_画面設定ID.ToString
        mdata.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        mdata.氏名 = mCashManager.Get利用者情報(mdata.FK_利用者).simei
        mdata.職員コード = MyCombo職員情報1._Selected職員Key
        mdata.職員名 = mCashManager.Get職員情報(MyCombo職員情報1._Selected職員Key).氏名
        mdata.記録日時 = date記録日時._My日付
        ' Only a time text that parses replaces 記録日時 with the date plus that time. Otherwise the
        ' date alone is kept, at midnight.
        If DateJpModule.IsDate(time記録日時.Text) Then mdata.記録日時 = DateJp.CDate(fc.d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text)

        mdata.開始日 = date開始日._My日付
        mdata.終了日 = date終了日._My日付

        mdata.算定区分 = get算定区分()
        mdata.メモ = txtメモ.Text

        mdata.連絡メール_グループ名 = CType(cmb連絡メール_グループ.SelectedItem, cComboData).内部キー

        '保存 '-------------------------------------------------------
        Dim adoObj As cAdo
        Dim bOK As Boolean = False
        adoObj = Nothing
        Try
            adoObj = mLock.LockDB(en.LOCK_TYPE.ApplicationOrSection)
            ' A new record opens the query with an empty key, then Append adds a row. An existing
            ' record opens its own row by 更新キー.
            adoObj.GetRs_Update(cデータ_ケア記録_経口維持加算._TBL名, mV4_Ado.SQL_検索_更新キー(IIf(Is新規, "", mdata.更新キー)))
            If Is新規 Then adoObj.Append()
            adoObj.Save_1レコード(mdata, cデータ_ケア記録_経口維持加算.MyPublicFields)
            s_経過記録や注意事項への保存(adoObj, False)
            bOK = True
            m保存成功 = True
        Catch ex As Exception
            MsgBox("更新に失敗しました - " & ex.Message)
        Finally
            ' The lock is released with UnLockDB on success. CancelLockDB is used after any
            ' exception, so a failed save does not leave a partial commit.
            If bOK Then
                Call mLock.UnLockDB(adoObj)
            Else
                Call mLock.CancelLockDB(adoObj)
            End If
        End Try

    End Sub

    Private Sub btn保存_Click(sender As Object, e As EventArgs) Handles btn保存.Click
        If Me.Is必須項目未入力 Then Exit Sub
        SaveData()
        If Not m保存成功 Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btn閉じる_Click(sender As Object, e As EventArgs) Handles btn閉じる.Click
        ' btn保存.Enabled acts as the dirty flag: Load turns it off, and any watched control change
        ' turns it back on.
        If btn保存.Enabled Then
            Select Case MsgBox("変更されています。保存しますか？", MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    If Is必須項目未入力() Then Exit Sub
                    SaveData()
                    If Not m保存成功 Then Exit Sub
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()

                Case MsgBoxResult.No
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Me.Close()

                Case MsgBoxResult.Cancel
                    Exit Sub

            End Select
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Shared handler for every watched control. It marks the form as changed and refreshes the day
    ''' count.
    ''' </summary>
    Private Sub Event_値変更(sender As Object, e As EventArgs)
        btn保存.Enabled = True
        If sender.Equals(date開始日) Then
            ' When the start date changes and the end date is still empty, the end date is filled
            ' from the start date using 179 as the offset.
            If mAdo.isNullDate(date終了日._My日付) Then
                date終了日._My日付 = fc.d日付関係.翌日または前日(date開始日._My日付, 179)
            End If
        End If
        s_showXX日間()
    End Sub


    Private Sub s_showXX日間()
        If mAdo.isNullDate(date開始日._My日付) OrElse mAdo.isNullDate(date終了日._My日付) Then
            lbl期間.Text = m表示_期間未定
        Else
            ' Counts both ends: a period from 1 Jan to 31 Jan gives DateDiff 30 + 1, shown as "(31
            ' 日間)".
            lbl期間.Text = String.Format("({0} 日間)", DateDiff(DateInterval.Day, date開始日._My日付, date終了日._My日付, FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1) + 1)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the designer text of lbl期間 so it can be shown again whenever either date is empty.
    ''' </summary>
    Private m表示_期間未定 As String
    Private Sub Dlg経口移行加算記録_Load(sender As Object, e As EventArgs) Handles Me.Load
        m表示_期間未定 = lbl期間.Text

        txt内容.Text = ""

        MyCombo職員情報1._InitCombo()

        If Is新規 Then
            mdata = New cデータ_ケア記録_経口維持加算
            date記録日時._My日付 = DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日()))
            time記録日時.Text = fc.d日付関係.時間HM(fc.d日付関係.当日())
            radio加算Ⅰ.Checked = True
            MyCombo職員情報1._Selected職員Key = PropRes.LoginUserId
        Else

            date記録日時._My日付 = DateJp.CDate(fc.d日付関係.西暦YMD(mdata.記録日時))
            ' A stored time of exactly 00:00 is treated as having no time, so the time box is left
            ' untouched.
            If "00:00" <> fc.d日付関係.時間HM(mdata.記録日時) Then
                time記録日時.Text = fc.d日付関係.時間HM(mdata.記録日時)
            End If
            MyCombo職員情報1._Selected職員Key = mdata.職員コード

            date開始日._My日付 = mdata.開始日
            date終了日._My日付 = mdata.終了日

            ' The radio is picked from fc.ToInt of the stored 算定区分. If it yields neither 1 nor 2,
            ' no radio is checked.
            If 1 = fc.ToInt(mdata.算定区分) Then
                radio加算Ⅰ.Checked = True
            ElseIf 2 = fc.ToInt(mdata.算定区分) Then
                radio加算Ⅱ.Checked = True
            End If

            txtメモ.Text = fc.s文字関係.DecodeChar(mdata.メモ)
        End If


        Dim グループリスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)
        グループリスト = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト()
        cデータ_連絡メール_グループ.MakeメールグループCombo(cmb連絡メール_グループ, グループリスト, "", True)
        連絡メール_グループ_リスト = グループリスト


        ' Filling the controls above must not count as a change, so the flag is reset here, before
        ' any handler is attached.
        btn保存.Enabled = False

        '権限による制約を設定する (ほかのメニューは FirstCareメニュー.vb)
        Dim b保存時刻等 As Boolean = False
        ' Date, period, 算定区分, memo and reflection options are editable for a new record, for the
        ' reporter of an existing record, or for "admin".
        If Is新規 Or
           PropRes.LoginUserId = mdata.職員コード Or
           PropRes.LoginUserId = "admin" Then
            b保存時刻等 = True
        End If

        ' Deletion is allowed only on an existing record, and only for its reporter or "admin".
        If PropRes.LoginUserId = mdata.職員コード Or
           PropRes.LoginUserId = "admin" Then
            btn削除.Enabled = Not (Is新規)
        Else
            btn削除.Enabled = False
        End If

        date記録日時.Enabled = b保存時刻等
        time記録日時.Enabled = b保存時刻等

        date開始日.Enabled = b保存時刻等
        date終了日.Enabled = b保存時刻等

        radio加算Ⅰ.Enabled = b保存時刻等
        radio加算Ⅱ.Enabled = b保存時刻等

        txtメモ.Enabled = b保存時刻等

        chk注意事項にも反映.Enabled = b保存時刻等
        chk連絡メールで通知.Enabled = b保存時刻等
        ' The mail group combo, copy button and content box start disabled. The checkbox handlers
        ' turn them on later.
        cmb連絡メール_グループ.Enabled = False
        btn入力内容複写.Enabled = False
        txt内容.Enabled = False

        ' Only "admin" can change the reporter. Everyone else keeps the login user (new record) or
        ' the stored reporter.
        MyCombo職員情報1.Enabled = PropRes.LoginUserId = "admin"

        '----------------------------------------------------
        AddHandler date記録日時._MyTextChanged, AddressOf Event_値変更
        AddHandler time記録日時._MyChange, AddressOf Event_値変更
        AddHandler MyCombo職員情報1.SelectedValueChanged, AddressOf Event_値変更

        AddHandler date開始日._MyTextChanged, AddressOf Event_値変更
        AddHandler date終了日._MyTextChanged, AddressOf Event_値変更
        AddHandler radio加算Ⅰ.CheckedChanged, AddressOf Event_値変更
        AddHandler radio加算Ⅱ.CheckedChanged, AddressOf Event_値変更
        AddHandler txtメモ.TextChanged, AddressOf Event_値変更

        AddHandler chk注意事項にも反映.CheckedChanged, AddressOf Event_値変更
        AddHandler chk連絡メールで通知.CheckedChanged, AddressOf Event_値変更
        AddHandler txt内容.TextChanged, AddressOf Event_値変更

        s_showXX日間()
    End Sub

    Private Sub btn削除_Click(sender As Object, e As EventArgs) Handles btn削除.Click

        ' Applies the same reflection-content and mail-group checks as the save path before asking
        ' for confirmation.
        If chk連絡メールで通知.Checked Or chk注意事項にも反映.Checked Then
            If "" = txt内容.Text Then
                MsgBox("反映する内容が未入力です。")
                Exit Sub
            End If
            If chk連絡メールで通知.Checked Then
                If cmb連絡メール_グループ.SelectedItem Is Nothing OrElse 0 = cmb連絡メール_グループ.SelectedIndex Then
                    MsgBox("メールグループを選択してください")
                    Exit Sub
                End If
            End If
        End If

        Dim ret As MsgBoxResult
        ret = MsgBox("削除しますか？", MsgBoxStyle.YesNo)
        If ret = MsgBoxResult.No Then
            Exit Sub
        End If

        '削除'---------------------------------------------------------
        Dim adoObj As cAdo
        Dim bOK As Boolean = False
        adoObj = Nothing
        Try
            adoObj = mLock.LockDB(en.LOCK_TYPE.ApplicationOrSection)
            ' Deletes every row whose 更新キー matches this record, one row at a time.
            For Each ado As cAdo In New SelectUpdate(cデータ_ケア記録_経口維持加算._TBL名, String.Format("[更新キー] = '{0}'", mdata.更新キー))
                ado.Delete()
                ado.Update()
            Next
            If chk連絡メールで通知.Checked Or chk注意事項にも反映.Checked Then
                s_経過記録や注意事項への保存(adoObj, True)
            End If
            bOK = True
        Catch ex As Exception
            MsgBox("削除に失敗しました - " & ex.Message)
            ' Leaving from Catch still runs Finally, which cancels the lock because bOK is False,
            ' and the dialog stays open.
            Exit Sub
        Finally
            If bOK Then
                Call mLock.UnLockDB(adoObj)
            Else
                Call mLock.CancelLockDB(adoObj)
            End If
        End Try

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Builds a temporary record (the local mdata hides the field) from the period, memo and 算定区分,
    ''' and puts its GetString内容 text into the content box.
    ''' </summary>
    Private Sub btn入力内容複写_Click(sender As Object, e As EventArgs) Handles btn入力内容複写.Click
        Dim mdata As New cデータ_ケア記録_経口維持加算
        mdata.開始日 = date開始日._My日付
        mdata.終了日 = date終了日._My日付
        mdata.メモ = txtメモ.Text
        If radio加算Ⅰ.Checked Then mdata.算定区分 = "1.加算Ⅰ"
        If radio加算Ⅱ.Checked Then mdata.算定区分 = "2.加算Ⅱ"
        txt内容.Text = mdata.GetString内容
    End Sub

    Private Sub chk連絡メールで通知_CheckedChanged(sender As Object, e As EventArgs) Handles chk連絡メールで通知.CheckedChanged
        ' The comparison ignores case. For admin the box is forced off, and a message appears only
        ' if it had been checked.
        If (LCase("admin") = LCase(PropRes.LoginUserId)) Then
            If chk連絡メールで通知.Checked Then
                MsgBox("ユーザー（Admin）では、連絡メールを送信できません")
            End If
            chk連絡メールで通知.Checked = False
        End If
        ' The group combo follows the checkbox, then the content controls are re-evaluated.
        cmb連絡メール_グループ.Enabled = chk連絡メールで通知.Checked
        chk反映_CheckChanged()
    End Sub

    Private Sub date記録日時__MyTextChanged(sender As Object, e As EventArgs) Handles date記録日時._MyTextChanged
        Dim frm As Form = Run.クライアントForm
        ' Only the date part of today is compared, so today passes and any later date is reset to
        ' 当日().
        If date記録日時._My日付 > DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日())) Then
            MsgBox("当日以降の日付は設定できません")
            date記録日時._My日付 = fc.d日付関係.当日()
        End If
        frm = Nothing
    End Sub

    Private Sub chk注意事項にも反映_CheckedChanged(sender As Object, e As EventArgs) Handles chk注意事項にも反映.CheckedChanged
        chk反映_CheckChanged()
    End Sub

    ''' <summary>
    ''' The content box and copy button are enabled while either reflection checkbox is on, and
    ''' disabled otherwise.
    ''' </summary>
    Private Sub chk反映_CheckChanged()
        If chk連絡メールで通知.Checked Or chk注意事項にも反映.Checked Then
            btn入力内容複写.Enabled = True
            txt内容.Enabled = True
        ElseIf Not (chk連絡メールで通知.Checked) Or Not (chk注意事項にも反映.Checked) Then
            btn入力内容複写.Enabled = False
            txt内容.Enabled = False
        End If
    End Sub

End Class
