' Runs save, clear and month switching for a facility schedule screen that works in plan or actual
' mode. Before saving or clearing, Is他のユーザにすでに更新されているかのチェック compares the time recorded when the
' data was loaded with the newest timestamp row in the monthly table and, in actual mode, in two
' related tables. A conflict lets the user force a save but always blocks a clear. Clearing
' deletes the month's rows on one full-lock connection, then rebuilds the month combo entry and
' reruns calcInit請求計算, calc請求計算 and the display. Fields such as mOldSelected_Cmb対象年月, mCmb対象年月リスト
' and the recalculation and refresh flags carry state between these handlers.
Imports FCLib

Partial Public Class c施設系_予定管理_スケジュール画面
    Inherits c画面_基本_利用者リストあり

    ''' <summary>
    ''' Actual-mode monthly table, used by the concurrency check and the clear; plan mode uses the
    ''' T_予定管理 monthly table instead.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_実績管理_月間個人実績_月単位"
    Private mCmb対象年月リスト As List(Of cV4_請求_月単位情報)
    ''' <summary>
    ''' Read by initボタン, which copies it into IsUpdate and then resets it, so it takes effect only
    ''' once.
    ''' </summary>
    Private mIs前月からの複写直後でUpdateをTrueにする As Boolean
    Private mIsNeedRefreshView As Boolean
    ''' <summary>
    ''' Read and reset after a successful save; when True, the save forces a billing recalculation
    ''' and a redraw of the 提供票 list.
    ''' </summary>
    Private mIsInvokeSaveData後の画面再表示あり As Boolean
    Private mSelected利用者Key As String
    Private mプランの確定方法 As FCLib.en.プランの確定方法
    ''' <summary>
    ''' Month that was selected before the current one; a cancelled month change uses it to put the
    ''' combo back.
    ''' </summary>
    Private mOldSelected_Cmb対象年月 As cComboData
    ''' <summary>
    ''' Both check dates are filled by the concurrency check only to build the conflict message, and
    ''' are reset once it has been shown.
    ''' </summary>
    Private m更新日_チェック用Mem日付 As Date
    Private m更新日_チェック用DB日付 As Date

    Private mIs実績クリアによる画面再表示 As Boolean
    Private mIsNeed請求計算_予定 As Boolean
    Private mIsNeed請求計算_実績 As Boolean

    Private m利用者_プロパティ As c利用者_プロパティ
    ''' <summary>
    ''' Cleared before calcInit請求計算 on a month change; if it is True afterwards, the screen is
    ''' marked as updated.
    ''' </summary>
    Private mIsCalcInit請求計算で月展開あり As Boolean
    Private WithEvents クライアントForm As fV4_施設系_スケジュール画面


    ''' <summary>
    ''' Returns True and fills oPC_Name and oUpdateTime when a stored row is newer than
    ''' DB読み込み更新チェック用時間. For example, data loaded at 10:00 and a newest row stamped 10:05 gives
    ''' True. It returns False at once when the ini debug switch is off.
    ''' </summary>
    Public Overrides Function Is他のユーザにすでに更新されているかのチェック(ByRef oPC_Name As String, ByRef oUpdateTime As DateTime) As Boolean
        If PropIni.IsDebug保存直前に他のユーザ更新チェック = False Then Return False

        Dim ado As cAdo
        Dim nタイムスタンプ欄名 As String
        Dim nテーブル名 As String
        Dim nメイン更新キー As String
        Dim sSQL As String
        Dim s内部キー As String
        Dim s要素テーブル名 As String
        Dim s要素FK名 As String
        Dim n最新更新 As Date
        Dim n更新PC As String

        With Me.m請求計算情報
            Me.m更新日_チェック用Mem日付 = .DB読み込み更新チェック用時間
            nタイムスタンプ欄名 = "レコード更新情報"
            n更新PC = "更新ユーザー情報"
            nテーブル名 = "T_予定管理_月間個人予定_月単位"
            nメイン更新キー = .DB月単位情報_プラン.更新キー
            ' Plan mode checks the plan table with the plan update key; actual mode swaps in both
            ' the actual table and the actual update key.
            If Me.Is実績 Then
                nテーブル名 = DB_TBL_NAME
                nメイン更新キー = .DB月単位情報_実績.更新キー
            End If

            'メインテーブルのチェック
            ado = FCLib.fc.AdoObj_Seq
            ' The server clock is read only for the message; the conflict test itself compares the
            ' in-memory load time with the stored timestamps.
            ado.GetRs("Select GetDate() As SysDate")      'DBの時刻を取得する
            Me.m更新日_チェック用DB日付 = ado.GetDate("SysDate")

            ' Placeholders are 0 table, 1 the WHERE prefix from AdoMakeSqlWhere, 2 the condition,
            ' 3 the timestamp column and 4 the PC column. TOP 1 with descending timestamp returns
            ' only the newest row, and key values have their single quotes doubled.
            sSQL = "Select TOP 1 [{3}],[{4}] From [{0}] {1} {2} Order By [{3}] Desc"
            With ado
                .GetRs(String.Format(sSQL, nテーブル名, FCLib.mAdo.AdoMakeSqlWhere, String.Format("[更新キー] = '{0}'", Replace(nメイン更新キー, "'", "''")), nタイムスタンプ欄名, n更新PC))    '最新の一行がほしいなぁ
                If .EOF = False Then
                    n最新更新 = .GetDate(nタイムスタンプ欄名)
                    ' The comparison is strict, so a row stamped exactly at the load time is not
                    ' treated as a conflict.
                    If Me.m請求計算情報.DB読み込み更新チェック用時間 < n最新更新 Then
                        oPC_Name = .GetString(n更新PC)

                        ' Keeps only the text before the first backslash, e.g. "PC1\taro" has
                        ' InStr 4 and becomes "PC1". A backslash in position 1 is left as it is.
                        If 1 < InStr(oPC_Name, "\") Then oPC_Name = Mid(oPC_Name, 1, (InStr(oPC_Name, "\") - 1))
                        oUpdateTime = .GetDate(nタイムスタンプ欄名)
                        Return True               'シンプルなデータ構造なので、メインをチェックするだけでいい。
                    End If
                End If
            End With

            'ここからは、関連テーブルのチェック

            'まず、提供票から
            s内部キー = ""
            ' Related tables are checked only in actual mode; plan mode ends after the main table.
            If Me.Is実績 Then
                s要素テーブル名 = "T_予定管理_提供票_月間"
                s要素FK名 = "FK_メイン"
                If 0 < .DB提供票_月間_リスト.Count Then
                    ' The first entry's FK_メイン stands for the whole list; an empty list leaves the
                    ' key empty and the table is skipped.
                    s内部キー = .DB提供票_月間_リスト(0).FK_メイン    '同じ内部キーを持ってるからね
                End If
                If "" <> s内部キー Then
                    With ado
                        .GetRs(String.Format(sSQL, s要素テーブル名, FCLib.mAdo.AdoMakeSqlWhere, String.Format("[{0}] = '{1}'", s要素FK名, Replace(s内部キー, "'", "''")), nタイムスタンプ欄名, n更新PC))    '最新の一行がほしいなぁ
                        If .EOF = False Then
                            n最新更新 = .GetDate(nタイムスタンプ欄名)
                            If Me.m請求計算情報.DB読み込み更新チェック用時間 < n最新更新 Then
                                oPC_Name = .GetString(n更新PC)
                                If 1 < InStr(oPC_Name, "\") Then oPC_Name = Mid(oPC_Name, 1, (InStr(oPC_Name, "\") - 1))
                                oUpdateTime = .GetDate(nタイムスタンプ欄名)
                                Return True               '最新の一行だけチェックするだけでいい。
                            End If
                        End If
                    End With
                End If

                '前月単位数
                s内部キー = ""
                ' Same newest-row test, on the actual unit-count table, keyed by the first entry
                ' of DB単位数管理実績_リスト.
                s要素テーブル名 = "T_実績管理_単位数管理"
                s要素FK名 = "FK_メイン"
                If 0 < .DB単位数管理実績_リスト.Count Then
                    s内部キー = .DB単位数管理実績_リスト(0).FK_メイン     '同じ内部キーを持ってるからね
                End If
                If "" <> s内部キー Then
                    With ado
                        .GetRs(String.Format(sSQL, s要素テーブル名, FCLib.mAdo.AdoMakeSqlWhere, String.Format("[{0}] = '{1}'", s要素FK名, Replace(s内部キー, "'", "''")), nタイムスタンプ欄名, n更新PC))    '最新の一行がほしいなぁ
                        If .EOF = False Then
                            n最新更新 = .GetDate(nタイムスタンプ欄名)
                            If Me.m請求計算情報.DB読み込み更新チェック用時間 < n最新更新 Then
                                oPC_Name = .GetString(n更新PC)
                                If 1 < InStr(oPC_Name, "\") Then oPC_Name = Mid(oPC_Name, 1, (InStr(oPC_Name, "\") - 1))
                                oUpdateTime = .GetDate(nタイムスタンプ欄名)
                                Return True               '最新の一行だけチェックするだけでいい。
                            End If
                        End If
                    End With
                End If
            End If

            ' No checked table had a row newer than the load time.
            Return False
        End With

    End Function

    ''' <summary>
    ''' Allows the action for users with the monthly actual update right or admin users; otherwise
    ''' it names クリア or 保存 in the refusal message.
    ''' </summary>
    Private Function is保存権限確認(Optional isクリアボタンから呼ばれたとき As Boolean = False) As Boolean

        If PropRes.IsUser権限_月間個人実績更新機能 = False AndAlso PropRes.IsUserAdmin = False Then
            MsgBox("スケジュールの更新権限がないユーザーなので、" & IIf(isクリアボタンから呼ばれたとき, "クリア", "保存") & "できません。")
            Return False
        End If
        Return True

    End Function

    Private Sub クライアントForm_btn保存_Click(sender As Object, e As EventArgs)
        ' Resets the confirmation method before each save attempt.
        mプランの確定方法 = Nothing

        If is保存権限確認() = False Then Exit Sub

        If IsDataOK(False) = False Then
            Exit Sub
        End If

        Dim n保存結果 As Boolean
        Dim sPC_Name As String = ""
        Dim nUpdateTime As Date = CDate(Nothing)
        ' On a conflict, the message shows the other PC, its update time, the base load time and
        ' the DB time. Holding Shift skips the "force save?" prompt and goes straight on;
        ' otherwise answering No cancels.
        If Is他のユーザにすでに更新されているかのチェック(sPC_Name, nUpdateTime) Then
            Dim sMsg1 As String = fc.d日付関係.和暦YMDHMS(nUpdateTime)
            sMsg1 &= " > 基準日：" & fc.d日付関係.和暦YMDHMS(m更新日_チェック用Mem日付)
            sMsg1 &= " (DB日付：" & fc.d日付関係.和暦YMDHMS(m更新日_チェック用DB日付) & ")"

            PropMsg.Show("1811", MsgBoxStyle.OkOnly, String.Format("更新したPC[ {0} ], 更新時間：{1}", sPC_Name, sMsg1))
            Me.m更新日_チェック用Mem日付 = Nothing
            Me.m更新日_チェック用DB日付 = Nothing
            If My.Computer.Keyboard.ShiftKeyDown = False Then
                If MsgBox("保存を強行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
        End If

        ' These checks run as procedures whose results are not used, so saving continues after
        ' them.
        f_check特養_老健_摘要の日付など()
        If fc.Is生活介護版 Then
            f_Check生活介護版_看取り介護と関連する加算警告あり()
        End If
        If m認証.Is認証_生活介護版_特定施設 Then
            f_Check証変時の医療連携加算警告あり()
        End If

        ' Unless the ini turns it off, any dialog result other than Yes cancels the save.
        If PropIni.Is保存確認メッセージなし = False Then
            Dim fm保存確認 As New d保存確認
            Dim r As DialogResult = fm保存確認.ShowDialog(Run.メインフレームForm)
            If r <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If

        ' When the save triggered a reload because actual data was cleared, the whole page is
        ' dispatched again instead of updating the combo in place.
        n保存結果 = InvokeSaveData(False)
        If mIs実績クリアによる画面再表示 Then
            Run.DispatchPage(Run.MajorNo, Run.MinorNo, Run.PageNo, False)
        Else

            '保存に成功 --------------------
            If n保存結果 = True Then
                Dim cb As cComboData

                ' Rebuilds the selected month's combo entry with its new state; the combo is
                ' hidden while the item is replaced.
                With mCmb対象年月リスト(Me.クライアントForm.cmb対象年月.SelectedIndex)
                    cb = pEdit_Selected_Cmb対象年月(mCmb対象年月リスト(Me.クライアントForm.cmb対象年月.SelectedIndex), .状態)
                    With Me.クライアントForm.cmb対象年月
                        .Visible = False
                        .Items(.SelectedIndex) = cb
                        .Visible = True
                    End With
                    dispボタン_プラン状態()
                End With
                IsUpdate = False

                Dim n再計算が必要 As Boolean
                ' A recalculation is needed if the save requested it or if any 提供票 row still has
                ' an empty 更新キー, meaning it was never stored.
                n再計算が必要 = Me.mIsInvokeSaveData後の画面再表示あり
                Me.mIsInvokeSaveData後の画面再表示あり = False         'フラグクリア

                For Each d As cV4_提供票_画面や印刷など In Me.m請求計算情報.提供票_画面または印刷用_リスト
                    If "" = d.更新キー Then
                        n再計算が必要 = True
                        Exit For
                    End If
                Next

                '再計算
                If n再計算が必要 Then
                    ' Marks only the current mode's billing calculation as needed before calc請求計算
                    ' runs.
                    If Me.Isプラン Then
                        mIsNeed請求計算_予定 = True
                    Else
                        mIsNeed請求計算_実績 = True
                    End If
                    calc請求計算()
                    dispView提供票(m請求計算情報.提供票_画面または印刷用_リスト)
                End If

                bcShow利用者パネル(mSelected利用者Key)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Month combo click: it asks the Clicking handler whether to cancel, restores the old month on
    ''' cancel, and otherwise reloads and recalculates the newly selected month.
    ''' </summary>
    Private Sub クライアントForm_cmb対象年月_Click(sender As Object, e As EventArgs)
        Dim c As Boolean = False
        Dim i As Integer
        Dim cm As ComboBox
        Dim sSelected対象年月内部キー As String
        Dim f As cComboData
        Dim o As cV4_請求_月単位情報

        If Me.クライアントForm.cmb対象年月.Visible = False Then Exit Sub        'カーソルで次の項目に進む時にClickイベントで発生するらしい
        If Me.propSelected_Cmb対象年月 Is Nothing Then
            Exit Sub        'データ初期化中は「Me.propSelected_Cmb対象年月 」 はNothingを返す
        End If

        '移動するとき(カスタムイベント)
        クライアントForm_cmb対象年月_Clicking(Nothing, c)

        cm = DirectCast(sender, ComboBox)
        ' On cancel, every item whose first display text matches the previous selection is
        ' reselected, with the combo hidden while the index changes.
        If c Then                               'Cancel
            '前データは、変更前に戻しておく
            For i = 0 To cm.Items.Count - 1
                f = DirectCast(cm.Items(i), cComboData)
                If f.表示テキスト情報(0).表示テキスト = mOldSelected_Cmb対象年月.表示テキスト情報(0).表示テキスト Then
                    cm.Visible = False
                    cm.SelectedIndex = i
                    cm.Visible = True
                End If
            Next
            Exit Sub
        End If

        ' The combo handler stays detached until the end of the reload; both exit paths below
        ' reattach it.
        RemoveHanlder_cmb対象年月()

        sSelected対象年月内部キー = DirectCast(cm.SelectedItem, cComboData).内部キー
        o = cV4_請求_月単位情報.Find(mCmb対象年月リスト, sSelected対象年月内部キー)
        ' An empty key or empty state means the item has no stored month; with no selected date
        ' the change stops, otherwise the entry is found by date.
        If "" = sSelected対象年月内部キー OrElse "" = o.状態 Then
            If mAdo.isNullDate(Me.propSelected_対象年月_年月日) Then
                AddHandler_cmb対象年月()
                Exit Sub
            End If
            o = cV4_請求_月単位情報.Find(mCmb対象年月リスト, Me.propSelected_対象年月_年月日, Nothing)
        End If

        mOldSelected_Cmb対象年月 = Me.propSelected_Cmb対象年月      '次に変わる前の1つ前の値だね

        ' calcInit請求計算 may set this flag while expanding the month; if it does, IsUpdate is raised
        ' after the redraw.
        mIsCalcInit請求計算で月展開あり = False
        calcInit請求計算(False)
        Call calc請求計算()
        dispボタン_プラン状態()
        mIsNeedRefreshView = True
        Call dispViewMain()
        Call initボタン()
        If mIsCalcInit請求計算で月展開あり Then IsUpdate = True
        mIsCalcInit請求計算で月展開あり = False
        AddHandler_cmb対象年月()
    End Sub
    ''' <summary>
    ''' Clears the selected month's schedule (plan or actual) from the database after the
    ''' permission, conflict, 確定-state and confirmation checks, then reloads the screen.
    ''' </summary>
    Private Sub クライアントForm_btnプランのクリア_Click(sender As Object, e As EventArgs)
        If is保存権限確認(True) = False Then Exit Sub

        Dim sPC_Name As String = ""
        Dim nUpdateTime As Date = Nothing

        ' Unlike the save, a conflict here always stops the clear, with no option to force it.
        If Is他のユーザにすでに更新されているかのチェック(sPC_Name, nUpdateTime) Then
            PropMsg.Show("1811", MsgBoxStyle.OkOnly, String.Format("更新したPC[ {0} ], 更新時間：{1}", sPC_Name, fc.d日付関係.和暦YMDHM(nUpdateTime)))
            Exit Sub
        End If


        Dim isOK As Boolean = False
        Dim sSql As String
        Dim sMainKey As String

        Dim srMain As cAdo
        Dim n対象年月 As Integer
        Dim sTBL_NAME As String
        Dim s状態 As String
        Dim s表示テキスト As String

        sTBL_NAME = "T_予定管理_月間個人予定_月単位"
        s表示テキスト = "月間スケジュール"
        If Me.Is実績 Then
            s表示テキスト = "スケジュール実績"
            sTBL_NAME = DB_TBL_NAME
        End If

        ' A month whose combo text contains 確定 cannot be cleared.
        If InStr(Me.propSelected_Cmb対象年月.表示テキスト情報(0).表示テキスト, "確定") > 0 Then
            MsgBox(s表示テキスト & "が「確定」のため、クリアできません。")
            Exit Sub
        End If

        srMain = fc.AdoObj_Seq
        sSql = ""
        sMainKey = ""
        n対象年月 = 0
        s状態 = "暫定"

        fc._Assert(Me.propSelected_Cmb対象年月 IsNot Nothing, "対象年月データ が Nothing")
        fc._Assert(Me.propSelected_Cmb対象年月.内部キー <> "", s表示テキスト & "メインの内部キーが 未設定")

        ' An empty user key or a zero year-month, e.g. an unset 請求年月_月初, stops the clear before
        ' anything is deleted.
        If "" = Me.m請求計算情報.FK_利用者 OrElse 0 = fc.d日付関係.西暦YM_Int(Me.m請求計算情報.請求年月_月初) Then
            MsgBox("内部キー情報が不正のため、クリアができません。- [" & Me.m請求計算情報.FK_利用者 & "] <" & Me.m請求計算情報.請求年月_月初 & ">")
            Exit Sub
        End If

        Dim WhereAdd_実績予定 As String = String.Format("{0}_{1}_%", Me.m請求計算情報.FK_利用者, fc.d日付関係.西暦YM_Int(Me.m請求計算情報.請求年月_月初))

        ' Actual mode only confirms; plan mode first reads the plan row to get its PK, state and
        ' month. The state defaults to 暫定 when no row exists.
        If Me.Is実績 Then
            If MsgBox(fc.d日付関係.和暦YM(Me.m請求計算情報.請求年月_月初) & "分のスケジュール実績情報をクリアします。よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            Me.IsUpdate = False
        Else
            sSql = String.Format("[更新キー] = '{0}'", Replace(Me.propSelected_Cmb対象年月.内部キー, "'", "''"))
            srMain.GetRs_SelectAll(sTBL_NAME, sSql)
            If srMain.EOF = False Then
                sMainKey = srMain.GetString("PK_メイン")
                s状態 = srMain.GetString("状態")
                n対象年月 = srMain.GetInt("対象年月")
            End If
            If MsgBox(fc.d日付関係.和暦YM(Me.m請求計算情報.請求年月_月初) & "分【" & s状態 & "】の月間スケジュール情報をクリアします。よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            Me.IsUpdate = False

        End If

        Dim n居住サービスもクリアします As Boolean             '居住サービスは「プラン」と「実績」を区別しない
        n居住サービスもクリアします = False
        ' The residence-service question appears only for these editions and only when expanded
        ' residence data already exists.
        If fc.Is生活介護_ワイド版 OrElse fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
            If 0 < Me.m利用者_プロパティ.DB居住サービス_既存の展開済みデータ_リスト.Count Then
                If MsgBox("居住サービスもクリアしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    n居住サービスもクリアします = True
                End If
            End If
        End If


        ' The actual row is looked up in both modes, so a plan clear also deletes the same user
        ' and month's actual data when it exists.
        sSql = String.Format("[FK_利用者] = '{0}' And [対象年月] = '{1}'", Replace(Me.m請求計算情報.FK_利用者, "'", "''"), fc.d日付関係.西暦YM_Int(Me.m請求計算情報.請求年月_月初))
        srMain.GetRs_SelectAll(DB_TBL_NAME, sSql)
        Dim sMain_実績のみ As String = ""
        Dim s状態_実績のみ As String = ""
        Dim s更新キー_実績のみ As String = ""
        If srMain.EOF = False Then
            sMain_実績のみ = srMain.GetString("PK_メイン")
            s状態_実績のみ = srMain.GetString("状態")
            s更新キー_実績のみ = srMain.GetString("更新キー")       'ロックするデータが違うけど・・・。
        End If

        Dim s更新keyPlan As String = ""
        If Me.Isプラン Then s更新keyPlan = Me.propSelected_Cmb対象年月.内部キー

        ' LockDB replaces srMain with the locked connection that every delete below uses; success
        ' ends with UnLockDB and failure with CancelLockDB in Finally.
        srMain = mLock.LockDB(FCLib.en.LOCK_TYPE.FULL)
        Try
            If Me.Isプラン Then
                ' Plan deletion needs the plan PK: the main row goes by update key, and the
                ' unit-count and 提供票 rows go by FK_メイン.
                If "" <> sMainKey Then
                    For Each rs As cAdo In New SelectUpdate("T_予定管理_月間個人予定_月単位", String.Format("[更新キー] = '{0}'", Replace(s更新keyPlan, "'", "''")), srMain)
                        rs.Delete()
                        rs.Update()
                    Next
                    For Each rs As cAdo In New SelectUpdate("T_予定管理_単位数管理", String.Format("[FK_メイン] = '{0}'", Replace(sMainKey, "'", "''")), srMain)
                        rs.Delete()
                        rs.Update()
                    Next
                    For Each rs As cAdo In New SelectUpdate("T_予定管理_提供票_月間", String.Format("[FK_メイン] = '{0}'", Replace(sMainKey, "'", "''")), srMain)
                        rs.Delete()
                        rs.Update()
                    Next
                End If
            End If

            If sMain_実績のみ <> "" Then
                '実績(スケジュール)
                For Each rs As cAdo In New SelectUpdate(DB_TBL_NAME, String.Format("[PK_メイン] = '{0}'", Replace(sMain_実績のみ, "'", "''")), srMain)
                    rs.Delete()
                    rs.Update()
                Next

                For Each rs As cAdo In New SelectUpdate("T_実績管理_単位数管理", mV4_Ado.SQL_検索_FK_メイン(sMain_実績のみ), srMain)
                    rs.Delete()
                    rs.Update()
                Next
                ' The related treatment tables have no FK to the main row, so they are deleted by
                ' user and month.
                Dim s As String = String.Format("[FK_利用者] = '{0}' And [対象年月] = '{1}'", Replace(Me.m請求計算情報.FK_利用者, "'", "''"), fc.d日付関係.西暦YM_Int(Me.m請求計算情報.請求年月_月初))
                For Each rs As cAdo In New SelectUpdate(cデータ_所定疾患と緊急時_施設療養費._TBL名, s, srMain)
                    rs.Delete()
                    rs.Update()
                Next
                For Each rs As cAdo In New SelectUpdate(cデータ_特定治療._TBL名, s, srMain)
                    rs.Delete()
                    rs.Update()
                Next
                For Each rs As cAdo In New SelectUpdate(cデータ_特別療養費._TBL名, s, srMain)
                    rs.Delete()
                    rs.Update()
                Next
            End If
            If n居住サービスもクリアします Then
                For Each rs As cAdo In New SelectUpdate(cデータ_居住利用._TBL名, mV4_Ado.SQL_検索_対象年月(Me.m利用者_プロパティ.対象年月YYYYMM_Int) & " And " & mV4_Ado.SQL_検索_FK_利用者(Me.m利用者_プロパティ._利用者キャッシュ.PK_Key) & " And " &
                                                                   en.居住サービス_SQL_展開時削除しない対象, srMain)
                    rs.Delete()
                    rs.Update()
                Next
            End If

            ' Updates the user's cached management info on the same locked connection, so a
            ' failure here also cancels the lock.
            mCashManager.Update管理情報_利用者基本(srMain, Me.m請求計算情報.FK_利用者)

            isOK = True
        Catch ex As Exception
            ' The exception is logged and not rethrown, so the screen reload after Finally still
            ' runs after a failed clear.
            PropLog.ErrCatchMsg = "エラーにより、" & s表示テキスト & "情報のクリアに失敗しました - " & ex.Message & vbCr & ex.StackTrace
        Finally
            If isOK Then
                mLock.UnLockDB(srMain)
                MsgBox(s表示テキスト & "情報をクリアしました。")
                If Me.m請求計算情報 IsNot Nothing Then
                    PropLog.PutLog("I", Run.MinorNo.ToString() & " 「プランのクリア」ボタン", Me.m請求計算情報.氏名 & " " & fc.d日付関係.和暦YM(Me.m請求計算情報.請求年月_月初) & "分 <" & PropRes.LoginUserName & " " & fc.nネットワーク関係.コンピュータ名() & ">", "")
                End If
            Else
                mLock.CancelLockDB(srMain)
                Dim sKey As String
                ' The failure log records the plan update key (P=) or the actual update key (J=).
                If Me.Is実績 = False Then
                    sKey = "P=" & s更新keyPlan
                Else
                    sKey = "J=" & s更新キー_実績のみ
                End If
                PropLog.ExceptionLog("プランのクリア()：" & sKey)
            End If
        End Try

        ' Reloads the screen whatever the result of the delete, with the combo handler detached
        ' until the end.
        Me.RemoveHanlder_cmb対象年月()
        Dim IsStatus空で読込み As Boolean = False
        Dim cmb対象年月 As ComboBox = Me.クライアントForm.cmb対象年月
        Dim n選択対象年月番号 As Integer = cmb対象年月.SelectedIndex
        Dim o対象年月 As cV4_請求_月単位情報 = Nothing

        If Me.Is実績 Then
            o対象年月 = mCmb対象年月リスト(cmb対象年月.SelectedIndex)
        Else
            ' o対象年月 is still Nothing here, so plan mode always rebuilds the entry with an empty
            ' state, while actual mode keeps the stored state.
            If o対象年月 Is Nothing Then
                IsStatus空で読込み = True
                o対象年月 = mCmb対象年月リスト(cmb対象年月.SelectedIndex)
            End If
        End If
        If o対象年月 IsNot Nothing Then
            Dim cb As cComboData = Me.pEdit_Selected_Cmb対象年月(o対象年月, o対象年月.状態)
            If IsStatus空で読込み Then cb = Me.pEdit_Selected_Cmb対象年月(o対象年月, "")        '新規追加用のコンボ項目を表示
            If cb IsNot Nothing Then
                cmb対象年月.Items(n選択対象年月番号) = cb
                cmb対象年月.SelectedIndex = n選択対象年月番号
                mCmb対象年月リスト(n選択対象年月番号) = o対象年月
            End If
        End If

        Call dispボタン_プラン状態()

        Call calcInit請求計算(IsStatus空で読込み)              '次の処理に入る前に「対象年月」に依存する解析を行っておく
        Call calc請求計算()

        Call dispViewMain()
        Call initボタン()
        ' Records the reloaded month as the one to restore if the next change is cancelled.
        Me.mOldSelected_Cmb対象年月 = DirectCast(cmb対象年月.SelectedItem, cComboData)        '次に変わる前の1つ前の値だね

        Me.AddHandler_cmb対象年月()

    End Sub

    ''' <summary>
    ''' The bulk delete button is enabled only while a user is selected.
    ''' </summary>
    Private Sub initボタン()
        With Me.クライアントForm
            .btnプランの一括削除.Enabled = Not ("" = mSelected利用者Key)
            IsUpdate = mIs前月からの複写直後でUpdateをTrueにする
            mIs前月からの複写直後でUpdateをTrueにする = False
        End With
    End Sub

    ''' <summary>
    ''' Warms caches by loading billing info for one user: the first of up to ten current-month,
    ''' non-試算 plan rows whose user is valid. It returns without loading anything when no such row
    ''' exists.
    ''' </summary>
    Private Sub initキャッシュのための空読み()
        Dim cv As fV4_施設系_スケジュール画面 = Me.クライアントForm
        Dim sMain As String = ""
        Dim o As cV4_請求_月単位情報 = Nothing

        Dim sr As cAdo = fc.AdoObj_Seq
        With sr
            .GetRs(String.Format("Select Top 10 * From [{0}] {1} [対象年月] = '{2}' And [状態] <> '試算'", "T_予定管理_月間個人予定_月単位", mAdo.AdoMakeSqlWhere, fc.d日付関係.西暦YM_Int(fc.d日付関係.当日())))        '下に合わせておく
            Do Until .EOF
                Dim cc利用者 As cCashRiyosya = mCashManager.Get利用者情報(.GetString("FK_利用者"))
                If cc利用者.IsYuko Then
                    Exit Do
                End If

                .MoveNext()
            Loop

            If .EOF Then        'データがない
                Return
            End If

            ' The month record is filled from the reader's current row, which is the first valid
            ' user found by the loop.
            o = New cV4_請求_月単位情報(mSelected利用者Key, 0)
            o.LoadData_Ado(sr)

            sMain = o.FK_利用者
        End With

        Dim tmp対象年月 As Date
        Dim tmp状態 As String
        tmp対象年月 = fc.d日付関係.西暦YM_Int2Date月初(o.対象年月)
        tmp状態 = o.状態

        ' An empty user key means there is no main row, so nothing is loaded.
        If o.FK_利用者 = "" Then           'メインが未作成
            Exit Sub
        End If

        Me.m請求計算情報 = New cV4_請求_利用者情報
        Dim r As FCLib.en.請求_初期DB読込み_オプション
        r = FCLib.en.請求_初期DB読込み_オプション.全データ
        ' Loads all data for that user and month, then builds public-expense, burden-reduction and
        ' prior-month information on m請求計算情報.
        Me.m請求計算情報.InitLoad(Me.予定または実績モード, o.FK_利用者, tmp対象年月, r, True, Nothing, False, Nothing, Nothing, cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし, False)
        Me.m請求計算情報.Make公費情報(tmp対象年月)
        Me.m請求計算情報.Make負担額減額(tmp対象年月, Nothing)
        Dim nモード As FCLib.en.プランまたは実績 = Me.予定または実績モード
        Me.m請求計算情報.DB月単位情報_プラン = o
        m請求計算情報.Calc前月までの短期利用日数情報(nモード, tmp対象年月)
        m請求計算情報.Set前月までのサービス種類別利用事業所情報(tmp対象年月, nモード)

        ' Flags the next calculation and view refresh as needed after the warm-up.
        Me.mIsNeed請求計算_実績 = True
        Me.mIsNeedRefreshView = True
    End Sub

End Class
