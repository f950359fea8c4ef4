' Provides a dialog that creates, edits or deletes one 経口移行加算 care record for the currently
' selected user, held in mdata. The caller sets Is新規 and, when editing, mdata before the dialog
' loads. Load fills the controls and wires change handlers that enable the save button, which
' doubles as the unsaved-changes flag. Saving runs Is必須項目未入力 first, then SaveData, which writes
' the record and the progress note, notice or mail through s_経過記録や注意事項への保存 using the same locked
' connection. SaveData reports its outcome in m保存成功, which the button handlers read to decide
' whether to close.
Imports FCLib

Public Class dケア記録_食事_経口移行加算

    ''' <summary>
    ''' When Is新規 is True, Load replaces this with a new instance; otherwise the caller must supply
    ''' the stored record. SaveData overwrites its fields from the controls.
    ''' </summary>
    Public mdata As cデータ_ケア記録_経口移行加算
    ''' <summary>「経過記録」と「注意事項」に反映時の「注意事項」の分類名称</summary>
    Private m注意事項など_分類名称 As String = "経口移行加算記録"

    ''' <summary>
    ''' Controls four things: whether Load creates mdata, whether SaveData appends a row, whether
    ''' the duplicate-period check can be skipped, and whether delete is enabled.
    ''' </summary>
    Public Is新規 As Boolean
    Public Shared 利用者_スケジュール As cデータ_利用者_スケジュール情報
    ''' <summary>
    ''' Set in Load from the same list that builds the mail group combo, then passed on when
    ''' reflecting content.
    ''' </summary>
    Public 連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)
    Public 選択済み_連絡メール_グループ名 As String

    ''' <summary>
    ''' Shows a message and returns True at the first failed check, so callers stop. It returns
    ''' False only when every check passes. The overlap warning is the one check the user can
    ''' override by answering Yes.
    ''' </summary>
    Private Function Is必須項目未入力() As Boolean

        If "" = MyCombo職員情報1._Selected職員Key Then
            MsgBox("報告者を選択してください。")
            Return True
        End If

        If IsDate(date記録日時._My日付) = False OrElse mAdo.isNullDate(date記録日時._My日付) Then
            MsgBox("記録日を入力して下さい。")
            Return True
        End If

        If IsDate(time記録日時.Text) = False OrElse mAdo.isNullDate(time記録日時.Text) Then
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
        If date開始日._My日付 > date終了日._My日付 Then
            MsgBox("算定期間が開始日 <= 終了日ではありません。")
            Return True
        End If

        ' The duplicate-period query is skipped only when an existing record keeps its original
        ' start and end dates.
        Dim 新規ではない_かつ_変更なし As Boolean = Not Is新規 AndAlso mdata.開始日 = date開始日._My日付 AndAlso mdata.終了日 = date終了日._My日付
        If 新規ではない_かつ_変更なし = False Then

            Dim sql期間_開始終了 As String = mV4_Ado.SQL_検索_任意のキー_両方の範囲内("開始日", "終了日", date開始日._My日付, date終了日._My日付, True)
            Dim メッセージ As String = "指定の期間は、すでに記録済みです。"
            Dim sql更新キー以外 As String = ""
            ' A non-empty 更新キー excludes the record itself, so an edited record is not counted as
            ' its own duplicate.
            If "" <> mdata.更新キー Then
                sql更新キー以外 = mV4_Ado.SQL_検索_更新キー(mdata.更新キー, True) & " And "
            End If
            With fc.AdoObj_Seq
                ' Single quotes in the user key are doubled so it stays a valid SQL string
                ' literal.
                If 0 < .GetRs_SelectCount(cデータ_ケア記録_経口移行加算._TBL名, String.Format(sql更新キー以外 & " [FK_利用者] = '{0}' And {1}", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"), sql期間_開始終了), "", False) Then
                    MsgBox(メッセージ)
                    Return True
                End If
            End With
        End If

        ' A non-empty message means the period overlaps a meal-plan addition period. Answering No
        ' aborts the save, and Yes continues.
        Dim msg As String = cデータ_食事管理情報.f_Get食事箋_経口XX加算の期間と重なっている期間のメッセージ(cデータ_食事管理情報.enum食事箋_経口XX加算_区分.経口移行加算, mFirstCare_共通情報.Selected利用者Key, date開始日._My日付, date終了日._My日付)
        If "" <> msg AndAlso MsgBoxResult.No = MsgBox(msg & vbCr & vbCr & "続行しますか？", MsgBoxStyle.YesNo) Then
            Return True
        End If

        ' A False result stops the save with no message shown here.
        If Not cケア記録.Is利用者スケジュール存在チェック(date開始日._My日付, mFirstCare_共通情報.Selected利用者Key) Then
            Return True
        End If

        If chk連絡メールで通知.Checked Or chk注意事項にも反映.Checked Then
            If "" = txt内容.Text Then
                MsgBox("反映する内容が未入力です。")
                Return True
            End If

            If chk連絡メールで通知.Checked Then
                ' SelectedIndex 0 counts as no group selected, the same as having no selection at
                ' all.
                If (cmb連絡メール_グループ.SelectedItem Is Nothing) OrElse (0 = cmb連絡メール_グループ.SelectedIndex) Then
                    MsgBox("メールグループを選択してください")
                    Return True
                Else
                    'OK
                End If
            Else
                'OK
            End If
        Else
            'OK
        End If

        Return False
    End Function

    ''' <summary>
    ''' For a deletion, the text is prefixed with a deletion marker and the current 和暦 date and
    ''' time. Passing adoObj makes these writes share the lock taken by the caller.
    ''' </summary>
    Private Sub s_経過記録や注意事項への保存(adoObj As cAdo, is削除 As Boolean)
        Dim 内容 As String = ""
        If is削除 Then
            内容 = "【ケア記録で削除】" & "記録日時：" & fc.d日付関係.和暦YMDHM(fc.d日付関係.当日(False)) & vbCrLf
        End If

        DB経過記録や注意事項への保存Proc(False, chk注意事項にも反映.Checked, chk連絡メールで通知.Checked,
                                         mdata.FK_利用者, mdata.記録日時, mdata.記録日時,
                                         m注意事項など_分類名称, mdata.職員コード, 内容 & txt内容.Text,
                                         連絡メール_グループ_リスト, DirectCast(cmb連絡メール_グループ.SelectedItem, cComboData).内部キー, fc.d日付関係.当日(False), adoObj)
    End Sub

    ''' <summary>
    ''' Copies the control values into mdata, then writes them under mLock. Any exception shows a
    ''' message and leaves m保存成功 False. The Finally block then releases the lock with UnLockDB on
    ''' success or CancelLockDB on failure.
    ''' </summary>
    Private Sub SaveData()

        mdata.設定画面ID = cケア記録.ケア記録_画面設定ID().ToString
        mdata.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        mdata.氏名 = mCashManager.Get利用者情報(mdata.FK_利用者).simei
        mdata.職員コード = MyCombo職員情報1._Selected職員Key
        mdata.職員名 = mCashManager.Get職員情報(MyCombo職員情報1._Selected職員Key).氏名
        If Is新規 Then
        End If
        mdata.記録日時 = date記録日時._My日付
        ' When the time text is valid, it is joined to the date; for example, a 記録日 plus "09:30"
        ' gives that day at 09:30. Otherwise only the date is kept.
        If IsDate(time記録日時.Text) Then
            mdata.記録日時 = DateJp.CDate(fc.d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text)
        End If

        mdata.開始日 = date開始日._My日付
        mdata.終了日 = date終了日._My日付
        mdata.メモ = txtメモ.Text
        mdata.連絡メール_グループ名 = DirectCast(cmb連絡メール_グループ.SelectedItem, cComboData).内部キー

        Dim adoObj As cAdo = Nothing
        Dim is成功 As Boolean = False
        Try
            adoObj = mLock.LockDB()

            ' For a new record the key condition is built from "" and Append adds the row. For an
            ' existing record it selects the row by its 更新キー.
            adoObj.GetRs_Update(cデータ_ケア記録_経口移行加算._TBL名, mV4_Ado.SQL_検索_更新キー(CStr(IIf(Is新規, "", mdata.更新キー)), False))
            If Is新規 Then
                adoObj.Append()
            End If
            adoObj.Save_1レコード(mdata, cデータ_ケア記録_経口移行加算.MyPublicFields)

            ' Always called; the checkbox states passed inside decide what actually gets written.
            s_経過記録や注意事項への保存(adoObj, False)

            is成功 = True
        Catch ex As Exception
            MsgBox("更新に失敗しました - " & ex.Message)
        Finally
            m保存成功 = is成功
            If is成功 Then
                mLock.UnLockDB(adoObj, "", Date.MinValue)
            Else
                mLock.CancelLockDB(adoObj)
            End If
        End Try
    End Sub

    Private Sub btn保存_Click(sender As Object, e As EventArgs) Handles btn保存.Click
        If Is必須項目未入力() Then
            Exit Sub
        End If

        SaveData()
        ' A failed save keeps the dialog open so the user's input is not lost.
        If Not m保存成功 Then
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btn閉じる_Click(sender As Object, e As EventArgs) Handles btn閉じる.Click
        ' btn保存.Enabled is the unsaved-changes flag: Load turns it off after filling the controls,
        ' and Event_値変更 turns it on.
        If btn保存.Enabled Then
            Select Case MsgBox("変更されています。保存しますか？", MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    If Is必須項目未入力() Then
                        Exit Sub
                    End If

                    SaveData()
                    If Not m保存成功 Then
                        Exit Sub
                    End If
                    DialogResult = System.Windows.Forms.DialogResult.OK
                    Close()
                Case MsgBoxResult.No
                    DialogResult = System.Windows.Forms.DialogResult.Cancel
                    Close()
                Case MsgBoxResult.Cancel
                    Exit Sub
                Case Else
            End Select
        Else
            DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs for every edited control. When the start date changes and the end date is still empty,
    ''' the end date is filled from the start date with an offset of 179.
    ''' </summary>
    Private Sub Event_値変更(sender As Object, e As EventArgs)
        btn保存.Enabled = True

        '核に代入されている場合は、連動して代入する
        If sender.Equals(date開始日) Then
            If mAdo.isNullDate(date終了日._My日付) Then
                date終了日._My日付 = fc.d日付関係.翌日または前日(date開始日._My日付, 179)
            End If
        End If

        s_showXX日間()
    End Sub

    Private Sub s_showXX日間()
        If (mAdo.isNullDate(date開始日._My日付)) OrElse (mAdo.isNullDate(date終了日._My日付)) Then
            lbl期間.Text = m表示_期間未定
        Else
            ' The count is inclusive: equal start and end dates give "(1 日間)", and dates 9 days
            ' apart give "(10 日間)".
            lbl期間.Text = String.Format("({0} 日間)", DateDiff(DateInterval.Day, date開始日._My日付, date終了日._My日付) + 1)
        End If
    End Sub

    Private Sub Dlg経口移行加算記録_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Stores the designer text of the label so s_showXX日間 can restore it when either date is
        ' empty.
        m表示_期間未定 = lbl期間.Text

        txt内容.Text = ""
        MyCombo職員情報1._InitCombo(Nothing)

        If Is新規 Then
            mdata = New cデータ_ケア記録_経口移行加算

            '記録日時 に初期値を入れる
            date記録日時._My日付 = DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False)))
            time記録日時.Text = fc.d日付関係.時間HM(fc.d日付関係.当日(False), False)

            '報告者にログインユーザー（職員）をデフォルトセット
            MyCombo職員情報1._Selected職員Key = PropRes.LoginUserId
        Else
            date記録日時._My日付 = DateJp.CDate(fc.d日付関係.西暦YMD(mdata.記録日時))
            ' A midnight time leaves the time box untouched. SaveData then stores date only, which
            ' again gives midnight.
            If "00:00" <> fc.d日付関係.時間HM(mdata.記録日時, False) Then
                time記録日時.Text = fc.d日付関係.時間HM(mdata.記録日時, False)
            End If

            MyCombo職員情報1._Selected職員Key = mdata.職員コード

            date開始日._My日付 = mdata.開始日
            date終了日._My日付 = mdata.終了日

            txtメモ.Text = fc.s文字関係.DecodeChar(mdata.メモ, True)
        End If

        '連絡メール_グループ_リスト
        Dim list As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ) = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing)
        cデータ_連絡メール_グループ.MakeメールグループCombo(cmb連絡メール_グループ, list, "", True)
        Me.連絡メール_グループ_リスト = list

        btn保存.Enabled = False

        Dim 編集モード As Boolean = False
        ' Editing is allowed for a new record, for the record's own staff member, or for admin.
        ' Delete additionally requires an existing record.
        If Is新規 Or mdata.職員コード = PropRes.LoginUserId Or PropRes.LoginUserId = "admin" Then
            編集モード = True
        End If
        '編集モードでロック
        If mdata.職員コード = PropRes.LoginUserId Or PropRes.LoginUserId = "admin" Then
            '操作者以外は、更新できない
            btn削除.Enabled = Not Is新規
        Else
            btn削除.Enabled = False
        End If
        date記録日時.Enabled = 編集モード
        time記録日時.Enabled = 編集モード
        date開始日.Enabled = 編集モード
        date終了日.Enabled = 編集モード
        txtメモ.Enabled = 編集モード
        chk注意事項にも反映.Enabled = 編集モード
        chk連絡メールで通知.Enabled = 編集モード
        ' These three stay disabled until a reflect checkbox is ticked; chk反映_CheckChanged then
        ' enables them.
        cmb連絡メール_グループ.Enabled = False
        btn入力内容複写.Enabled = False
        txt内容.Enabled = False
        MyCombo職員情報1.Enabled = PropRes.LoginUserId = "admin" '職員コードは管理者のみ変更可能。


        'イベントセット ===============================================================
        AddHandler date記録日時._MyTextChanged, AddressOf Event_値変更
        AddHandler time記録日時._MyChange, AddressOf Event_値変更
        AddHandler MyCombo職員情報1.SelectedValueChanged, AddressOf Event_値変更

        AddHandler date開始日._MyTextChanged, AddressOf Event_値変更
        AddHandler date終了日._MyTextChanged, AddressOf Event_値変更
        AddHandler txtメモ.TextChanged, AddressOf Event_値変更
        AddHandler chk注意事項にも反映.CheckedChanged, AddressOf Event_値変更
        AddHandler chk連絡メールで通知.CheckedChanged, AddressOf Event_値変更
        AddHandler txt内容.TextChanged, AddressOf Event_値変更

        s_showXX日間()

    End Sub

    ''' <summary>
    ''' Repeats the content and mail-group checks from saving, then asks for confirmation. Every row
    ''' with this 更新キー is deleted under the lock.
    ''' </summary>
    Private Sub btn削除_Click(sender As Object, e As EventArgs) Handles btn削除.Click
        If chk連絡メールで通知.Checked Or chk注意事項にも反映.Checked Then
            If "" = txt内容.Text Then
                MsgBox("反映する内容が未入力です。")
                Exit Sub
            End If

            If chk連絡メールで通知.Checked Then
                If (cmb連絡メール_グループ.SelectedItem Is Nothing) OrElse (0 = cmb連絡メール_グループ.SelectedIndex) Then
                    MsgBox("メールグループを選択してください")
                    Exit Sub
                End If
            End If
        End If

        If MsgBoxResult.No = MsgBox("削除しますか？", MsgBoxStyle.YesNo) Then
            Exit Sub
        End If

        'delete specified data from the SelectAdoObj
        Dim adoObj As cAdo = Nothing
        Dim is成功 As Boolean = False
        Try
            adoObj = mLock.LockDB()
            For Each Item As cAdo In New SelectUpdate(cデータ_ケア記録_経口移行加算._TBL名, String.Format("[更新キー] = '{0}'", Replace(mdata.更新キー, "'", "''")), Nothing)
                Item.Delete()
                Item.Update()
            Next
            ' A deletion note is written only when a reflect checkbox is ticked.
            If chk連絡メールで通知.Checked Or chk注意事項にも反映.Checked Then
                s_経過記録や注意事項への保存(adoObj, True)
            End If

            is成功 = True
        Catch ex As Exception
            MsgBox("削除に失敗しました - " & ex.Message)
            ' Finally still runs after this Exit Sub, cancelling the lock and leaving the dialog
            ' open.
            Exit Sub
        Finally
            If is成功 Then
                mLock.UnLockDB(adoObj, "", Date.MinValue)
            Else
                mLock.CancelLockDB(adoObj)
            End If
        End Try

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds a temporary record from the current period and memo so that its GetString内容 supplies
    ''' the reflect text.
    ''' </summary>
    Private Sub btn入力内容複写_Click(sender As Object, e As EventArgs) Handles btn入力内容複写.Click
        Dim data As New cデータ_ケア記録_経口移行加算
        data.開始日 = date開始日._My日付
        data.終了日 = date終了日._My日付
        data.メモ = txtメモ.Text
        txt内容.Text = data.GetString内容
    End Sub

    Private Sub chk連絡メールで通知_CheckedChanged(sender As Object, e As EventArgs) Handles chk連絡メールで通知.CheckedChanged
        ' Admin is compared case-insensitively here. For admin the checkbox is forced off, and the
        ' combo then stays disabled.
        If LCase("admin") = LCase(PropRes.LoginUserId) Then
            If chk連絡メールで通知.Checked Then
                MsgBox("ユーザー（Admin）では、連絡メールを送信できません")
            End If
            chk連絡メールで通知.Checked = False
        End If
        cmb連絡メール_グループ.Enabled = chk連絡メールで通知.Checked

        chk反映_CheckChanged()
    End Sub

    Private Sub date記録日時__MyTextChanged(sender As Object, e As EventArgs) Handles date記録日時._MyTextChanged
        Dim clientForm As Form = Run.クライアントForm
        ' A record date after today is reset to today's date.
        If date記録日時._My日付 > DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False))) Then
            MsgBox("当日以降の日付は設定できません")
            date記録日時._My日付 = fc.d日付関係.当日(False)
        End If
        clientForm = Nothing
    End Sub

    Private Sub chk注意事項にも反映_CheckedChanged(sender As Object, e As EventArgs) Handles chk注意事項にも反映.CheckedChanged
        chk反映_CheckChanged()
    End Sub

    Private Sub chk反映_CheckChanged()
        ' The content box and copy button are enabled while either checkbox is ticked, and
        ' disabled otherwise.
        If chk連絡メールで通知.Checked Or chk注意事項にも反映.Checked Then
            btn入力内容複写.Enabled = True
            txt内容.Enabled = True
        ElseIf chk連絡メールで通知.Checked = False Or chk注意事項にも反映.Checked = False Then
            btn入力内容複写.Enabled = False
            txt内容.Enabled = False
        End If
    End Sub

    Private m表示_期間未定 As String
    ''' <summary>
    ''' Written in SaveData's Finally block and read by the save and close handlers.
    ''' </summary>
    Private m保存成功 As Boolean
End Class
