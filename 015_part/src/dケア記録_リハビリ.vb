' Creates, edits or deletes one rehabilitation care record for the resident in
' mFirstCare_共通情報.Selected利用者Key. Form_Load fills the controls from mdata, or with defaults for a
' new record, and decides edit and delete rights from the login user. It then wires change
' handlers that enable btn保存, and Set加算種別Enabled enables only the addition groups that the
' resident's schedule for 実施日 allows. Saving runs Is必須項目未入力 first (field checks, overlap and
' duplicate queries, weekly and three-month warnings, schedule check) and only then SaveData,
' which copies the controls into mdata and writes it under a DB lock. Closing treats an enabled
' btn保存 as "changed".
Imports FCLib

Public Class dケア記録_リハビリ
    Public mdata As cデータ_ケア記録用_リハビリ

    Dim m設定画面ID As en.設定画面ID

    '新規フラグ
    Public Is新規 As Boolean

    '保存成功フラグ
    Private Is保存成功 As Boolean

    ''' <summary>
    ''' Links each 加算種別 value to its radio button. Form_Load uses it to check the stored kind, and
    ''' GetSelected加算種別 uses it to read the choice back; the Add order is the search order.
    ''' </summary>
    Private ReadOnly radioButtonsBy加算種別 As PairList(Of cデータ_ケア記録用_リハビリ.加算種別, RadioButton)

    ''' <summary>
    ''' Builds only the kind-to-button map, after InitializeComponent so the radio buttons exist;
    ''' the public constructor chains here.
    ''' </summary>
    Private Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim list As New PairList(Of cデータ_ケア記録用_リハビリ.加算種別, RadioButton)
        list.Add(cデータ_ケア記録用_リハビリ.加算種別.算定なし実施, rdo加算算定なし実施)
        list.Add(cデータ_ケア記録用_リハビリ.加算種別.算定なし中止, rdo加算算定なし中止)
        list.Add(cデータ_ケア記録用_リハビリ.加算種別.短期実施, rdo加算短期実施)
        list.Add(cデータ_ケア記録用_リハビリ.加算種別.短期中止, rdo加算短期中止)
        list.Add(cデータ_ケア記録用_リハビリ.加算種別.認知症短期実施, rdo加算認知症短期実施)
        list.Add(cデータ_ケア記録用_リハビリ.加算種別.認知症短期中止, rdo加算認知症短期中止)
        list.Add(cデータ_ケア記録用_リハビリ.加算種別.個別実施, rdo加算個別実施)
        list.Add(cデータ_ケア記録用_リハビリ.加算種別.個別中止, rdo加算個別中止)
        radioButtonsBy加算種別 = list

    End Sub

    ''' <summary>
    ''' For a new record Form_Load replaces _mdata with a fresh object, so the caller's object is
    ''' not filled. _設定画面ID is written into mdata.設定画面ID as its integer text on save.
    ''' </summary>
    Public Sub New(ByVal _mdata As cデータ_ケア記録用_リハビリ, ByVal _Is新規 As Boolean, _
            ByVal _設定画面ID As en.設定画面ID)
        Me.New()

        mdata = _mdata
        Is新規 = _Is新規
        m設定画面ID = _設定画面ID

    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load

        MyCombo職員情報1._InitCombo(Nothing)

        If Is新規 Then
            mdata = New cデータ_ケア記録用_リハビリ
            ' New record: record date and time default to now, and 実施日 defaults to the record
            ' date.
            date記録日時._My日付 = DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False)))
            time記録日時.Text = fc.d日付関係.時間HM(fc.d日付関係.当日(False), False)
            date実施日._My日付 = date記録日時._My日付

            ' The login user is preselected as the reporter.
            MyCombo職員情報1._Selected職員Key = PropRes.LoginUserId

        Else
            date記録日時._My日付 = DateJp.CDate(fc.d日付関係.西暦YMD(mdata.記録日時))
            If fc.d日付関係.時間HM(mdata.記録日時, False) <> "00:00" Then '00:00だけを設定する時に時間セットしない
                time記録日時.Text = fc.d日付関係.時間HM(mdata.記録日時, False)
            End If
            MyCombo職員情報1._Selected職員Key = mdata.職員コード
            date実施日._My日付 = mdata.実施日
            ' Duration codes are 1 for 20 minutes and 2 for 40 minutes; any other value, including
            ' 0, selects その他. SaveData writes the same codes back.
            Select Case mdata.実施時間区分
                Case 1
                    rdo実施時間20分.Checked = True
                Case 2
                    rdo実施時間40分.Checked = True
                Case Else
                    rdo実施時間その他.Checked = True
            End Select
            If DateJpModule.IsDate(mdata.実施開始時刻) Then time実施開始.Text = mdata.実施開始時刻
            If DateJpModule.IsDate(mdata.実施終了時刻) Then time実施終了.Text = mdata.実施終了時刻
            ' Checks the radio button mapped to the stored addition kind.
            radioButtonsBy加算種別.Item(mdata.リハビリ加算種別AsEnum).Checked = True
            txtメモ.Text = fc.s文字関係.DecodeChar(mdata.メモ, True)
        End If

        'btn保存呼び出しでTRUEになるが、保存ボタンは保存するまでEnabledにしないので
        btn保存.Enabled = False

        '新規作成の人或いは、自分が作った人だけ修正OK
        Dim IsEnabled更新 As Boolean = False
        ' Beyond the existing rule, the "admin" login may also edit any record.
        If Is新規 Or PropRes.LoginUserId = mdata.職員コード Or PropRes.LoginUserId = "admin" Then
            IsEnabled更新 = True
        End If

        ' Delete needs the record's author or admin, and is never offered for a record not yet
        ' saved.
        If PropRes.LoginUserId = mdata.職員コード Or PropRes.LoginUserId = "admin" Then
            btn削除.Enabled = Not Is新規
        Else
            btn削除.Enabled = False
        End If

        ' Read-only path: the groups are disabled and no change handlers are attached, so btn保存
        ' stays disabled and closing never prompts to save.
        If IsEnabled更新 = False Then
            For Each ctrl As Control In grp記録日時.Controls
                ctrl.Enabled = False
            Next
            For Each ctrl As Control In grp実施日時.Controls
                ctrl.Enabled = False
            Next
            For Each ctrl As Control In grp加算種別.Controls
                ctrl.Enabled = False
            Next
            btn過去複写.Enabled = False
            For Each ctrl As Control In grp内容.Controls
                ctrl.Enabled = False
            Next

        Else
            ' Only admin may change the reporter, even on its own records.
            MyCombo職員情報1.Enabled = (PropRes.LoginUserId = "admin")

            AddHandler date記録日時._MyTextChanged, AddressOf Event_値変更
            AddHandler time記録日時._MyChange, AddressOf Event_値変更
            AddHandler MyCombo職員情報1.SelectedValueChanged, AddressOf Event_値変更

            AddHandler date実施日._MyTextChanged, AddressOf Event_値変更
            ' Every radio button in the 実施日時 and 加算種別 groups marks the form as changed.
            For Each ctrl As Object In grp実施日時.Controls
                Dim rdo As RadioButton = TryCast(ctrl, RadioButton)
                If Not rdo Is Nothing Then
                    AddHandler rdo.CheckedChanged, AddressOf Event_値変更
                End If
            Next
            AddHandler time実施開始._MyChange, AddressOf Event_値変更
            AddHandler time実施終了._MyChange, AddressOf Event_値変更
            For Each ctrl As Object In grp加算種別.Controls
                Dim rdo As RadioButton = TryCast(ctrl, RadioButton)
                If Not rdo Is Nothing Then
                    AddHandler rdo.CheckedChanged, AddressOf Event_値変更
                End If
            Next
            AddHandler txtメモ.TextChanged, AddressOf Event_値変更

            ' Applies the schedule-based enabling for the 実施日 just loaded.
            Set加算種別Enabled()

        End If
    End Sub

    ''' <summary>
    ''' 必須項目チェック
    ''' </summary>
    ''' <returns>必須項目未入力ならTrue</returns>
    ''' <remarks></remarks>
    Private Function Is必須項目未入力() As Boolean
        ' True means "do not save". It is set first so each Exit Function reports failure, and
        ' only the final Return False lets saving go on. Checks run in order: reporter, record
        ' date and time, 実施日, start and end times, then the future-date limit.
        Is必須項目未入力 = True

        If MyCombo職員情報1._Selected職員Key = "" Then
            MsgBox("報告者を選択してください。")
            Exit Function
        End If

        'DateJpModule.IsDate()の判定でエラっていた場合を考慮し
        '必須チェックは、IsNullで強制実施
        If Not DateJpModule.IsDate(date記録日時._My日付) OrElse mAdo.isNullDate(date記録日時._My日付) Then
            MsgBox("記録日を入力して下さい。")
            Exit Function
        End If

        'DateJpModule.IsDate()の判定でエラっていた場合を考慮し
        '必須チェックは、IsNullで強制実施
        If Not DateJpModule.IsDate(time記録日時.Text) OrElse mAdo.isNullDate(time記録日時.Text) Then
            MsgBox("記録時間を入力して下さい。")
            Exit Function
        End If

        '実施日 必須 / 今日以降不可
        If mAdo.isNullDate(date実施日._My日付) Then
            MsgBox("実施日を入力してください。")
            Exit Function
        End If
        If Not DateJpModule.IsDate(time実施開始.Text) Then
            MsgBox("実施開始時刻を入力してください。")
            Exit Function
        End If
        If Not DateJpModule.IsDate(time実施終了.Text) Then
            MsgBox("実施終了時刻を入力してください。")
            Exit Function
        End If
        ' Anything from tomorrow on is rejected; today itself passes.
        If date実施日._My日付 >= Today.AddDays(1) Then
            MsgBox("実施日には今日までの日付を指定してください。")
            Exit Function
        End If

        ' Both short-term groups are enabled only when the schedule allows both kinds, and then
        ' Set加算種別Enabled defaults to 算定なし実施. The user confirms that this default is meant.
        If rdo加算短期実施.Enabled AndAlso rdo加算認知症短期実施.Enabled Then
            If rdo加算算定なし実施.Checked Then
                If MsgBox("「加算を算定しないリハビリ」が選択されていますが、このまま保存しますか？", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                    Return True
                End If
            End If
        End If

        ' One connection is reused by all the queries below.
        Dim ado As cAdo = fc.AdoObj_Seq

        'エラーチェック対象の加算種別
        Dim err加算種別 As cデータ_ケア記録用_リハビリ.加算種別 = GetSelected加算種別()

        '同じ時間帯に登録があるかのチェック
        '　修正時に当日を指定し、時刻だけを変更し、同じ時間帯を指定した場合を考慮
        If Is新規 OrElse mdata.実施日 <> date実施日._My日付 OrElse (mdata.実施開始時刻 <> time実施開始.Text OrElse mdata.実施終了時刻 <> time実施終了.Text) Then
            Dim WHERE As String = mV4_Ado.SQL_検索_任意のキー("実施日", fc.d日付関係.西暦YMDHM(date実施日._My日付), False)
            WHERE &= String.Format(" And 実施開始時刻 < '{0}' And 実施終了時刻 > '{1}'", time実施終了.Text, time実施開始.Text)

            Dim UpdateCode As String = ""
            ' When the record already has a 更新キー, a condition built from it is put in front of the
            ' search.
            If mdata.更新キー <> "" Then
                UpdateCode = mV4_Ado.SQL_検索_更新キー(mdata.更新キー, True) & " And "
            End If

            If 0 < ado.GetRs_SelectCount(cデータ_ケア記録用_リハビリ._TBL名, String.Format(UpdateCode & " [FK_利用者] = '{0}' And {1}", mFirstCare_共通情報.Selected利用者Key, WHERE), "", False) Then
                MsgBox("同じ実施日の同じ時間帯にすでに記録が登録されています。")
                Return True
            End If
        End If

        ' Duplicate and weekly checks run only for a new record, or when the date or kind changed.
        If Is新規 OrElse mdata.実施日 <> date実施日._My日付 OrElse mdata.リハビリ加算種別AsEnum <> err加算種別 Then
            '加算を重複して取っていないか
            '加算の場合　同じ日に同じ加算を重複して取っていたら
            Select Case err加算種別
                Case cデータ_ケア記録用_リハビリ.加算種別.算定なし実施, cデータ_ケア記録用_リハビリ.加算種別.算定なし中止
                    'Nop
                Case Else
                    ' Counts same-day records whose kind is in the selected kind's 実施/中止 pair. For
                    ' example, choosing 短期中止 clashes with an existing 短期実施 on that day.
                    Dim WHERE As String = mV4_Ado.SQL_検索_任意のキー("実施日", fc.d日付関係.西暦YMDHM(date実施日._My日付), False)
                    WHERE &= " And リハビリ加算種別 IN (" & String.Join(", ", Array.ConvertAll(GetSelected加算種別Set, Function(item As cデータ_ケア記録用_リハビリ.加算種別) CInt(item).ToString)) & ")"

                    Dim UpdateCode As String = ""
                    If mdata.更新キー <> "" Then
                        UpdateCode = mV4_Ado.SQL_検索_更新キー(mdata.更新キー, True) & " And "
                    End If
                    If 0 < ado.GetRs_SelectCount(cデータ_ケア記録用_リハビリ._TBL名, String.Format(UpdateCode & " [FK_利用者] = '{0}' And {1}", mFirstCare_共通情報.Selected利用者Key, WHERE), "", False) Then
                        MsgBox("同一の加算が同じ実施日に登録済みです。")
                        Return True
                    End If
            End Select

            '認知症が選択されていて、その週に3回目なら警告
            If rdo加算認知症短期実施.Checked Then
                ' The week runs Sunday to Saturday (DayOfWeek Sunday = 0). A Wednesday (3) gives
                ' firstDate = date − 3 and lastDate = date + 3.
                Dim firstDate As Date = date実施日._My日付.AddDays(0 - date実施日._My日付.DayOfWeek)
                Dim lastDate As Date = date実施日._My日付.AddDays(6 - date実施日._My日付.DayOfWeek)
                Dim WHERE As String = mV4_Ado.SQL_検索_任意のキー_Between("実施日", fc.d日付関係.西暦YMDHM(firstDate), fc.d日付関係.西暦YMDHM(lastDate))
                WHERE &= " And リハビリ加算種別 = " & CInt(cデータ_ケア記録用_リハビリ.加算種別.認知症短期実施).ToString

                Dim UpdateCode As String = ""
                If mdata.更新キー <> "" Then
                    UpdateCode = mV4_Ado.SQL_検索_更新キー(mdata.更新キー, True) & " And "
                End If
                ' Collects the dates of 認知症短期実施 records in that week. Three or more asks the user
                ' before saving, listing those dates.
                ado.GetRs_SelectAll(cデータ_ケア記録用_リハビリ._TBL名, String.Format(UpdateCode & " [FK_利用者] = '{0}' And {1}", mFirstCare_共通情報.Selected利用者Key, WHERE), "")
                Dim dateList As New List(Of String)
                While Not ado.EOF
                    dateList.Add("　" & fc.d日付関係.和暦YMD(ado.GetDate("実施日"), False))
                    ado.MoveNext()
                End While
                If 3 <= dateList.Count Then
                    Dim msg As String = "認知症短期集中リハビリテーションが同じ週にすでに3日登録されています。"
                    msg &= System.Environment.NewLine & String.Join(System.Environment.NewLine, dateList.ToArray())
                    msg &= System.Environment.NewLine & System.Environment.NewLine & "このまま保存しますか？"
                    Dim result As MsgBoxResult = MsgBox(msg, MsgBoxStyle.YesNo)
                    If MsgBoxResult.Yes <> result Then
                        Return True
                    End If
                End If
            End If
        End If

        ' Short-term kinds need the schedule's 短期集中リハビリ_開始日, and 実施日 must lie from that day
        ' through three months later minus one day. A start on the 10th ends on the 9th of the
        ' third month. A start on the 31st, where that month has 30 days, ends on the 30th,
        ' because the days differ and no day is subtracted.
        Select Case err加算種別
            Case cデータ_ケア記録用_リハビリ.加算種別.短期実施,
                cデータ_ケア記録用_リハビリ.加算種別.短期中止,
                cデータ_ケア記録用_リハビリ.加算種別.認知症短期実施,
                cデータ_ケア記録用_リハビリ.加算種別.認知症短期中止
                Dim lps = New cデータ_利用者_スケジュール情報(fc.d日付関係.西暦YM_Int(date実施日._My日付), False)
                Dim schedule = lps.Find利用者_部屋情報データ(mFirstCare_共通情報.Selected利用者Key, date実施日._My日付)
                Dim リハビリ起算日 As Date = schedule.短期集中リハビリ_開始日
                Dim エラー As String = Nothing
                If mAdo.isNullDate(リハビリ起算日) Then
                    エラー = "リハビリ起算日が設定されていません。"
                Else
                    '起算日 + 3か月 の日付チェック
                    Dim threMonthLater = リハビリ起算日.AddMonths(3)
                    If threMonthLater.Day = リハビリ起算日.Day Then
                        threMonthLater = threMonthLater.AddDays(-1)
                    End If
                    If リハビリ起算日 > date実施日._My日付 OrElse date実施日._My日付 > threMonthLater Then
                        エラー = "実施日がリハビリ起算日から3か月の間に設定されていません。"
                    End If
                End If
                If Not String.IsNullOrEmpty(エラー) Then
                    Dim result As MsgBoxResult = MsgBox(エラー & vbCrLf & "このまま保存しますか？", MsgBoxStyle.YesNo)
                    If MsgBoxResult.Yes <> result Then
                        Return True
                    End If
                End If

        End Select

        '対象日に利用者スケジュールが無ければエラーにする処理
        If Not cケア記録.Is利用者スケジュール存在チェック(date実施日._My日付, mdata.FK_利用者) Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Copies every control into mdata and then writes the single record. Run it only after
    ''' Is必須項目未入力 returns False.
    ''' </summary>
    Private Sub SaveData()

        mdata.設定画面ID = CInt(m設定画面ID).ToString

        mdata.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        ' Resident and staff names are taken from the cache by key and stored with the record.
        mdata.氏名 = mCashManager.Get利用者情報(mdata.FK_利用者).simei
        mdata.職員コード = MyCombo職員情報1._Selected職員Key
        mdata.職員名 = mCashManager.Get職員情報(MyCombo職員情報1._Selected職員Key).氏名

        mdata.記録日時 = date記録日時._My日付
        ' The record date is stored alone, and the time is appended only when the time text is a
        ' valid time.
        If DateJpModule.IsDate(time記録日時.Text) Then
            mdata.記録日時 = DateJp.CDate(fc.d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text)
        End If

        mdata.実施日 = date実施日._My日付
        ' Start and end are cleared first, so invalid time text is saved as Nothing rather than as
        ' an old value.
        mdata.実施開始時刻 = Nothing
        mdata.実施終了時刻 = Nothing
        If rdo実施時間20分.Checked Then
            mdata.実施時間区分 = 1
        ElseIf rdo実施時間40分.Checked Then
            mdata.実施時間区分 = 2
        Else
            mdata.実施時間区分 = 0
        End If
        If DateJpModule.IsDate(time実施開始.Text) Then mdata.実施開始時刻 = time実施開始.Text
        If DateJpModule.IsDate(time実施終了.Text) Then mdata.実施終了時刻 = time実施終了.Text
        mdata.リハビリ加算種別AsEnum = GetSelected加算種別()

        mdata.メモ = txtメモ.Text

        Dim blnUnLock As Boolean = False
        Dim ado As cAdo = Nothing

        Try
            ado = mLock.LockDB()
            ' Opens the row with this 更新キー for update; a new record uses "" and then Append adds a
            ' row. Save_1レコード writes the fields listed in MyPublicFields.
            ado.GetRs_Update(cデータ_ケア記録用_リハビリ._TBL名, mV4_Ado.SQL_検索_更新キー(CType(IIf(Is新規, "", mdata.更新キー), String), False))

            If Is新規 Then
                ado.Append()
            End If
            ado.Save_1レコード(mdata, cデータ_ケア記録用_リハビリ.MyPublicFields)
            ' Set only after the write. Finally releases the lock with UnLockDB on success and
            ' CancelLockDB otherwise. On an exception Is保存成功 stays False, so the callers keep the
            ' form open.
            blnUnLock = True
            Is保存成功 = True

        Catch ex As Exception
            MsgBox("更新に失敗しました - " & ex.Message)
        Finally

            If blnUnLock Then
                mLock.UnLockDB(ado, "", Date.MinValue)
            Else
                mLock.CancelLockDB(ado)
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Validates, saves, and closes with OK only if the save succeeded.
    ''' </summary>
    Private Sub btn保存_Click(sender As Object, e As EventArgs) Handles btn保存.Click

        If Is必須項目未入力() Then Exit Sub

        Call SaveData()
        If Not Is保存成功 Then Exit Sub

        DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Yes runs the same validate-and-save path as btn保存, No closes with Cancel, and Cancel keeps
    ''' the form open.
    ''' </summary>
    Private Sub btn閉じる_Click(sender As Object, e As EventArgs) Handles btn閉じる.Click
        'Enabledで保存実施の有無を判断
        If btn保存.Enabled Then
            Dim msg_rtn As Microsoft.VisualBasic.MsgBoxResult
            msg_rtn = MsgBox("変更されています。保存しますか？", MsgBoxStyle.YesNoCancel)

            Select Case msg_rtn

                Case Microsoft.VisualBasic.MsgBoxResult.Yes
                    If Is必須項目未入力() Then Exit Sub
                    Call SaveData()
                    If Not Is保存成功 Then Exit Sub

                    DialogResult = DialogResult.OK
                    Me.Close()

                Case Microsoft.VisualBasic.MsgBoxResult.No
                    DialogResult = DialogResult.Cancel
                    Me.Close()

                Case Microsoft.VisualBasic.MsgBoxResult.Cancel
                    Exit Sub

            End Select
        Else
            DialogResult = DialogResult.Cancel
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Shared change handler; an enabled btn保存 is the form's only "modified" marker.
    ''' </summary>
    Private Sub Event_値変更(sender As Object, e As EventArgs)
        btn保存.Enabled = True
    End Sub

    ''' <summary>
    ''' After confirmation, deletes every row with this record's 更新キー under the DB lock, then closes
    ''' with OK.
    ''' </summary>
    Private Sub btn削除_Click(sender As Object, e As EventArgs) Handles btn削除.Click

        Const conMsg As String = "削除しますか？"
        If MsgBox(conMsg, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim blnUnLock As Boolean = False
        Dim ado As cAdo = Nothing

        Try
            ado = mLock.LockDB()

            For Each delAdo As cAdo In New SelectUpdate(cデータ_ケア記録用_リハビリ._TBL名, String.Format("[更新キー] = '{0}'", mdata.更新キー), Nothing)
                delAdo.Delete()
                delAdo.Update()
            Next

            blnUnLock = True

        Catch ex As Exception
            MsgBox("削除に失敗しました - " & ex.Message)
            ' Finally still runs before leaving, so the lock is cancelled and the form stays open.
            Exit Sub
        Finally

            If blnUnLock Then
                mLock.UnLockDB(ado, "", Date.MinValue)
            Else
                mLock.CancelLockDB(ado)
            End If

        End Try

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub date記録日時__MyTextChanged(sender As Object, e As EventArgs) Handles date記録日時._MyTextChanged
        Dim frm As Form = Run.クライアントForm

        ' Compares against today's date without time; a later date is reset to today.
        If date記録日時._My日付 > DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False))) Then
            MsgBox("当日以降の日付は設定できません")
            date記録日時._My日付 = fc.d日付関係.当日(False)
        End If

        frm = Nothing

    End Sub

    ''' <summary>
    ''' Opens the history dialog, centred horizontally over this form with its bottom edge at the
    ''' top of grp内容. Its events copy past text into the memo.
    ''' </summary>
    Private Sub btn過去複写_Click(sender As Object, e As EventArgs) Handles btn過去複写.Click
        Using frm As New dケア記録_リハビリ_履歴(mFirstCare_共通情報.Selected利用者Key, mdata.更新キー)
            frm.StartPosition = FormStartPosition.Manual
            frm.Left = Me.Left + (Me.Width - frm.Width) \ 2
            frm.Top = Me.RectangleToScreen(Me.ClientRectangle).Top + Me.PointToClient(grp内容.Parent.PointToScreen((grp内容.Location))).Y - frm.Height

            ' Handlers are attached only while the dialog is shown and removed before it is
            ' disposed.
            AddHandler frm.上書, AddressOf リハビリ_履歴_上書
            AddHandler frm.挿入, AddressOf リハビリ_履歴_挿入

            '表示可否判断 
            If Not frm.ShowDialogIfExists(Me) Then
                MsgBox("過去の記録はありません。")
            End If

            RemoveHandler frm.上書, AddressOf リハビリ_履歴_上書
            RemoveHandler frm.挿入, AddressOf リハビリ_履歴_挿入
        End Using

    End Sub
    ''' <summary>
    ''' Overwrite: clears the memo, then inserts the text at the caret. Empty text is ignored.
    ''' </summary>
    Private Sub リハビリ_履歴_上書(sender As Object, e As dケア記録_リハビリ_履歴.複写EventArg)
        If String.IsNullOrEmpty(e.内容) Then Return

        txtメモ.Text = ""
        txtメモ.SelectedText = e.内容
    End Sub
    ''' <summary>
    ''' Inserts at the caret, replacing any selection. Zero MaxLength is treated as no limit; for
    ''' example, MaxLength 100 with 90 characters present rejects a 15-character insert (105).
    ''' </summary>
    Private Sub リハビリ_履歴_挿入(sender As Object, e As dケア記録_リハビリ_履歴.複写EventArg)
        If String.IsNullOrEmpty(e.内容) Then Return

        If txtメモ.MaxLength <> 0 AndAlso txtメモ.MaxLength < txtメモ.Text.Length + e.内容.Length Then
            MsgBox("最大文字数を超えてしまうため、挿入を中止します。最大文字数：" & txtメモ.MaxLength.ToString)
            Return
        End If

        txtメモ.SelectedText = e.内容
    End Sub

    ''' <summary>
    ''' A new 実施日 may change which addition kinds the schedule allows.
    ''' </summary>
    Private Sub date実施日__MyTextChanged(sender As Object, e As EventArgs) Handles date実施日._MyTextChanged
        Set加算種別Enabled()
    End Sub

    ''' <summary>
    ''' Reads the resident's schedule for 実施日 from that month's schedule data. With no schedule,
    ''' every group is disabled and 算定なし実施 is chosen. Short stay allows only 個別, and only when its
    ''' addition is set. Otherwise 短期 and 認知症短期 follow their flags: when both are set the default is
    ''' 算定なし実施, and when one is set its 実施 button is the default.
    ''' </summary>
    Private Sub Set加算種別Enabled()
        Dim riyoushaKey As String = mFirstCare_共通情報.Selected利用者Key
        Dim jissiDate As Date = date実施日._My日付
        Dim juuyoSchedule As cデータ_予約情報 = Nothing
        ' An empty date equals Date's default value, and then no schedule lookup is made.
        If jissiDate <> Nothing Then
            Dim lps = New cデータ_利用者_スケジュール情報(fc.d日付関係.西暦YM_Int(jissiDate), False)
            juuyoSchedule = lps.Find利用者_部屋情報データ(riyoushaKey, jissiDate)
        End If
        If juuyoSchedule Is Nothing Then
            Me.txt入所区分.Text = ""
            Set加算種別Enabled(False, False, False, rdo加算算定なし実施)
            Return
        End If

        If juuyoSchedule._pIs利用はショートステイ Then
            Me.txt入所区分.Text = "ショート"
            Dim 個別Enabled As Boolean = juuyoSchedule.f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.個別リハビリ加算.ToString)
            If 個別Enabled Then
                Set加算種別Enabled(False, False, True, rdo加算個別実施)
            Else
                Set加算種別Enabled(False, False, False, rdo加算算定なし実施)
            End If
        Else
            Me.txt入所区分.Text = "入所"

            Dim 短期Enabled As Boolean = juuyoSchedule.f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.短期集中リハビリ加算.ToString)
            Dim 認知症短期Enabled As Boolean = juuyoSchedule.f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.認知症短期集中リハビリ加算.ToString)
            If 短期Enabled AndAlso 認知症短期Enabled Then
                Set加算種別Enabled(True, True, False, rdo加算算定なし実施)
            ElseIf 短期Enabled AndAlso Not 認知症短期Enabled Then
                Set加算種別Enabled(True, False, False, rdo加算短期実施)
            ElseIf Not 短期Enabled AndAlso 認知症短期Enabled Then
                Set加算種別Enabled(False, True, False, rdo加算認知症短期実施)
            Else
                Set加算種別Enabled(False, False, False, rdo加算算定なし実施)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each group (label and two radios) is enabled per its flag. If any control's Enabled state
    ''' flips, defaultSelection is checked, so a 実施日 change that alters the groups resets the chosen
    ''' kind; if nothing flips, the current choice stays.
    ''' </summary>
    Private Sub Set加算種別Enabled(ByVal 短期Enabled As Boolean, ByVal 認知症短期Enabled As Boolean, ByVal 個別Enabled As Boolean, ByVal defaultSelection As RadioButton)
        Dim enabledSets As New Dictionary(Of Control(), Boolean)
        enabledSets.Add({lbl加算短期, rdo加算短期実施, rdo加算短期中止}, 短期Enabled)
        enabledSets.Add({lbl加算認知症短期, rdo加算認知症短期実施, rdo加算認知症短期中止}, 認知症短期Enabled)
        enabledSets.Add({lbl加算個別, rdo加算個別実施, rdo加算個別中止}, 個別Enabled)

        Dim 解除された As Boolean = False
        For Each ctrlSet As Control() In enabledSets.Keys
            If enabledSets.Item(ctrlSet) Then
                For Each ctrl As Control In ctrlSet
                    If Not ctrl.Enabled Then
                        ctrl.Enabled = True
                        解除された = True
                    End If
                Next
            Else
                For Each ctrl As Control In ctrlSet
                    If ctrl.Enabled Then
                        ctrl.Enabled = False
                        解除された = True
                        Dim rdo = TryCast(ctrl, RadioButton)
                        If Not rdo Is Nothing AndAlso rdo.Checked Then
                            'チェックされていた項目が外れてしまうので、デフォルトselectionに差し替え
                            defaultSelection.Checked = True
                        End If
                    End If
                Next
            End If
        Next
        If 解除された Then
            defaultSelection.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Returns the first checked button in map order, or 算定なし実施 when none is checked.
    ''' </summary>
    Private Function GetSelected加算種別() As cデータ_ケア記録用_リハビリ.加算種別
        Dim selected = radioButtonsBy加算種別.FirstOrDefault(Function(item) item.Value.Checked)
        If selected.Value IsNot Nothing Then
            Return selected.Key
        End If
        Return cデータ_ケア記録用_リハビリ.加算種別.算定なし実施
    End Function

    ''' <summary>
    ''' 実施すると、同じ実施日に何が取れるか
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetSelected加算種別Set() As cデータ_ケア記録用_リハビリ.加算種別()
        Select Case GetSelected加算種別()
            Case cデータ_ケア記録用_リハビリ.加算種別.算定なし実施, cデータ_ケア記録用_リハビリ.加算種別.算定なし中止
                Return {cデータ_ケア記録用_リハビリ.加算種別.算定なし実施, cデータ_ケア記録用_リハビリ.加算種別.算定なし中止}
            Case cデータ_ケア記録用_リハビリ.加算種別.短期実施, cデータ_ケア記録用_リハビリ.加算種別.短期中止
                Return {cデータ_ケア記録用_リハビリ.加算種別.短期実施, cデータ_ケア記録用_リハビリ.加算種別.短期中止}
            Case cデータ_ケア記録用_リハビリ.加算種別.認知症短期実施, cデータ_ケア記録用_リハビリ.加算種別.認知症短期中止
                Return {cデータ_ケア記録用_リハビリ.加算種別.認知症短期実施, cデータ_ケア記録用_リハビリ.加算種別.認知症短期中止}
            Case cデータ_ケア記録用_リハビリ.加算種別.個別実施, cデータ_ケア記録用_リハビリ.加算種別.個別中止
                Return {cデータ_ケア記録用_リハビリ.加算種別.個別実施, cデータ_ケア記録用_リハビリ.加算種別.個別中止}
        End Select
        Return {CType(-1, cデータ_ケア記録用_リハビリ.加算種別)}
    End Function

    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck, and Calc実施終了時刻 reads the current state, so
    ''' either call gives the same result.
    ''' </summary>
    Private Sub rdo実施時間20分_CheckedChanged(sender As Object, e As EventArgs) Handles rdo実施時間20分.CheckedChanged
        Calc実施終了時刻()
    End Sub

    Private Sub rdo実施時間40分_CheckedChanged(sender As Object, e As EventArgs) Handles rdo実施時間40分.CheckedChanged
        Calc実施終了時刻()
    End Sub

    Private Sub time実施開始_Validated(sender As Object, e As EventArgs) Handles time実施開始.Validated
        Calc実施終了時刻()
    End Sub

    ''' <summary>
    ''' End time is start plus 20 or 40 minutes as "HH:mm", e.g. 09:50 with 40 minutes gives 10:30.
    ''' With その他, or with an invalid start, the end time is left as typed.
    ''' </summary>
    Private Sub Calc実施終了時刻()
        If (rdo実施時間その他.Checked) Then Return

        If Not DateJpModule.IsDate(time実施開始.Text) Then Return

        Dim diff As TimeSpan
        If (rdo実施時間20分.Checked) Then
            diff = TimeSpan.FromMinutes(20)
        ElseIf (rdo実施時間40分.Checked) Then
            diff = TimeSpan.FromMinutes(40)
        End If
        time実施終了.Text = (DateJp.CDate(time実施開始.Text) + diff).ToString("HH:mm")
    End Sub

End Class
