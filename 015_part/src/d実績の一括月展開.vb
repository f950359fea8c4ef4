''' <summary>
''' A dialog for expanding the target month's actual results for many users at once. On load it
''' collects valid users whose room reservations overlap the month, marks each as blocked, checked
''' by default or unchecked with a reason, and shows them in a checkbox grid. OK runs
''' f_加算見直し版_実績の一括月展開 through the d実績の一括月展開中 progress dialog, which for each checked user calls
''' db月展開 inside a locked update to recalculate billing and rewrite that user's month tables. The
''' CSV button runs the same calculation through f_加算見直し版_実績の一括CSV出力 without writing to the
''' database. Shared fields carry the current user key, the forced-load flag, the log and the CSV
''' path between the loop and its callbacks, so two runs must not overlap.
''' </summary>
Public Class d実績の一括月展開
    ''' <summary>
    ''' Year and month as a YYYYMM integer, for example 202404. make利用者リスト reads it during Load, so
    ''' the caller must set it before the form is shown.
    ''' </summary>
    Public 対象年月YYYYMM_Int As Integer
    ''' <summary>
    ''' Keys of the checked rows. The checkbox handler clears and rebuilds it on every click, and
    ''' the OK and CSV buttons read it as the selection.
    ''' </summary>
    Public 返却用_選択済み_FK_利用者_リスト As New List(Of String)
    ''' <summary>
    ''' Rows checked when the grid was last built. Only its count is used, to choose the caption of
    ''' the check-all button.
    ''' </summary>
    Private m初期表示チェック済み利用者リスト As New Dictionary(Of String, c月展開用_利用者)
    ''' <summary>
    ''' Keyed by the user PK. make利用者リスト fills it, and its flags and comment decide each row's check
    ''' state, colour and whether it can be selected.
    ''' </summary>
    Private m全利用者_月展開データ_リスト As New Dictionary(Of String, c月展開用_利用者)
    Private m対象年月における部屋予約リスト As New List(Of cデータ_予約情報)
    ''' <summary>
    ''' Set only by the confirmation CSV button. The CSV callback copies it and resets it at the
    ''' start, so the flag affects only the run that button started.
    ''' </summary>
    Private Shared mIs確認用CSV出力ボタン_居住サービス生成 As Boolean
    Private dic食事課金 As New Dictionary(Of String, String)
    ''' <summary>
    ''' Collects per-user 加算, attached-service and residence-service data during a run. Each run
    ''' recreates it, and it is written to CSV at the end.
    ''' </summary>
    Private Shared mログ_月展開情報 As cログ_月展開スケジュール
    ''' <summary>
    ''' Key of the user being processed. db月展開 receives only the connection from LockありのDB更新, so it
    ''' reads the user from here.
    ''' </summary>
    Private Shared mFK_利用者_月展開用 As String
    ''' <summary>
    ''' True only until the first successful update in a run, so only the first user is calculated
    ''' with the forced initial data load.
    ''' </summary>
    Private Shared mIs利用者_プロパティの強制_初期データ読込みを行う As Boolean
    Private Shared m処理件数 As Integer
    Private Shared m対象年月YYYYMM_Int As Integer
    ''' <summary>
    ''' Path of the CSV written by the log. It is empty when nothing was written, and the save step
    ''' moves it to the path the user chooses.
    ''' </summary>
    Private Shared m対象年月_CSV出力ファイル As String

    ''' <summary>
    ''' Integer.MinValue means no choice has been made. That value is the initial one passed to
    ''' PrepareIfNeeded, and OK checks for it.
    ''' </summary>
    Private ReadOnly Property 継続支援加算Orサービス提供体制強化加算 As Integer
        Get
            Return Me.My同時算定不可加算_入居継続支援Orサービス提供体制強化.SelectedValue
        End Get
    End Property

    ''' <summary>
    ''' Validates the selection and, when the 同時算定不可 group is visible, that a choice was made. It
    ''' asks for confirmation, builds the meal-charge map where needed, runs the expansion through
    ''' the progress dialog, then reports and logs the result and closes with OK.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If 0 = 返却用_選択済み_FK_利用者_リスト.Count Then
            MsgBox("一名も選択されていません。")
            Exit Sub
        End If
        ' The group is visible only when PrepareIfNeeded returned True in initControls, so the
        ' choice is required only in that case.
        If Me.grp同時算定不可.Visible = True Then
            If Me.継続支援加算Orサービス提供体制強化加算 = Integer.MinValue Then
                MsgBox(String.Format("「{0}」が選択されていません。", grp同時算定不可.Text))
                Exit Sub
            End If
        End If

        If MsgBox("実績の月展開を行いますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        ' Builds dic食事課金 with keys of the form meal,区分,主食,副食. For example, 食種 values 1, 2 and 3
        ' give "朝食,1,2,3", "昼食,1,2,3" and "夕食,1,2,3". A single blank code in any row aborts the
        ' whole OK before anything is expanded.
        If fc.Is生活介護_ワイド版 Then
            If K_管理情報Provider.Is食事管理機能_利用 Then
                Dim sWhere As String = ""
                Dim lst = cデータ_基本.MakeリストOf基本データ(Of cデータ_登録_食事課金)(cデータ_登録_食事課金.TBL_NAME, sWhere, "朝食_課金コード,昼食_課金コード,夕食_課金コード")

                dic食事課金.Clear()
                For Each o In lst
                    Dim s食種 As String = o.FK食種_食事区分.ToString & "," & o.FK食種_主食形態.ToString & "," & o.FK食種_副食形態.ToString

                    Dim s朝食_課金コード As String = o.朝食_課金コード
                    Dim s昼食_課金コード As String = o.昼食_課金コード
                    Dim s夕食_課金コード As String = o.夕食_課金コード
                    If s朝食_課金コード = "" OrElse s昼食_課金コード = "" OrElse s夕食_課金コード = "" Then
                        MsgBox("食事課金に未設定項目があります。" & vbCrLf & "各種登録情報 > その他情報 > 食事課金画面で設定してください。")
                        Exit Sub
                    End If
                    ' Dictionary.Add throws if the same meal and 食種 combination appears twice, so
                    ' each combination is expected only once in the table.
                    dic食事課金.Add("朝食," & s食種, s朝食_課金コード)
                    dic食事課金.Add("昼食," & s食種, s昼食_課金コード)
                    dic食事課金.Add("夕食," & s食種, s夕食_課金コード)
                Next
            End If
        End If

        ' The progress dialog calls the callback with the checked keys and the 加算 choice. The
        ' callback's count is negative when the run stopped early, which is why the message uses
        ' Abs.
        Dim wDlg As New d実績の一括月展開中
        With wDlg
            .タイトル = "実績の一括月展開中"
            .コールバック用_対象年月_FK_利用者リスト = 返却用_選択済み_FK_利用者_リスト
            .コールバック用_継続支援加算Orサービス提供体制強化加算 = Me.継続支援加算Orサービス提供体制強化加算
            .addrUpdateProc = AddressOf f_加算見直し版_実績の一括月展開
            .ShowDialog(Me)
        End With
        MsgBox(System.Math.Abs(wDlg.処理件数) & " 名、一括月展開しました。")

        ' Builds "name(key)" pairs separated by commas, then " [3/5 名]" when 3 of 5 users were
        ' done. The raw count is used here, so a stopped run appears with a negative figure in the
        ' log.
        Dim sMeisai As String = ""
        For Each FK_利用者 As String In Me.返却用_選択済み_FK_利用者_リスト
            If "" <> sMeisai Then
                sMeisai &= ","
            End If
            Dim o = mCashManager.Get利用者情報(FK_利用者)
            sMeisai &= o.simei & "(" & FK_利用者 & ")"
        Next
        sMeisai &= " [" & wDlg.処理件数 & "/" & 返却用_選択済み_FK_利用者_リスト.Count & " 名]"

        ' Writes an information log entry holding the era-formatted month, the user list, the
        ' login user and the computer name.
        fc.PutLog("I", "実績一括月展開", Run.MinorNo.ToString & " ［一括月展開］ボタンによるスケジュール月展開 " & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(Me.対象年月YYYYMM_Int), False) & "分:" & _
                  sMeisai & " <" & PropRes.LoginUserName & " " & fc.nネットワーク関係.コンピュータ名 & ">")

        wDlg = Nothing
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Progress callback for the real expansion. Each user is written inside its own LockありのDB更新
    ''' call. The return is the progress count: positive when all users finished, negative at the
    ''' point of stopping. For example, a cancel seen after the 3rd of 5 users returns -3. A lock
    ''' failure on the 2nd user returns -2, because the bar was already advanced before the update.
    ''' </summary>
    Private Function f_加算見直し版_実績の一括月展開(ByRef IsCancel As Boolean, ByVal i対象年月_FK_利用者リスト As List(Of String), ByVal is一括月展開で提供票データを再作成 As Boolean, _
                                    ByVal lblメッセージ As Label, ByVal bar進行状況 As ProgressBar, ByVal i継続支援加算Orサービス提供体制強化加算 As Integer) As Integer

        lblメッセージ.Text = "一括の月展開を行います..."
        lblメッセージ.Refresh()
        bar進行状況.Value = 0
        bar進行状況.Maximum = i対象年月_FK_利用者リスト.Count

        Dim lst_利用者名 As New List(Of String)
        For Each FK_利用者 As String In i対象年月_FK_利用者リスト
            Dim o = mCashManager.Get利用者情報(FK_利用者)
            lst_利用者名.Add(o.PK_Key & " " & o.simei)
        Next

        ' Called once before the loop, so every user's calculation in this run sees the same
        ' paid-service cache.
        cデータ_登録_有料サービス.CreateCash(False)

        ' A new log for each run, so the CSV holds only the users of this run.
        mログ_月展開情報 = New cログ_月展開スケジュール(Me.対象年月YYYYMM_Int)

        Dim ret処理件数 As Integer = 0

        ' This run writes to the database, so it uses the update connection. The CSV-only run uses
        ' the Seq connection.
        Dim adoObj As cAdo = fc.AdoObj_Upd
        mIs利用者_プロパティの強制_初期データ読込みを行う = True
        For Each FK_利用者 As String In i対象年月_FK_利用者リスト
            mFK_利用者_月展開用 = FK_利用者

            Dim o As cCashRiyosya = mCashManager.Get利用者情報(mFK_利用者_月展開用)
            lblメッセージ.Text = o.simei & " さんを月展開しています...(" & (bar進行状況.Value + 1) & "/" & i対象年月_FK_利用者リスト.Count & ")"
            lblメッセージ.Refresh()
            bar進行状況.Increment(1)
            ' Lets the dialog repaint and register the cancel request before the long locked
            ' update begins.
            fc._DoEvents()


            ' If the update returns False, the loop stops and the count turns negative. Users
            ' already written stay written.
            If False = adoObj.LockありのDB更新(AddressOf db月展開) Then
                ret処理件数 = -bar進行状況.Value
                Exit For
            End If
            ' Cleared only after the first user succeeds, so a failure on the first user leaves
            ' the forced load set.
            mIs利用者_プロパティの強制_初期データ読込みを行う = False

            If IsCancel Then
                ret処理件数 = -bar進行状況.Value
                Exit For
            Else
                ret処理件数 = bar進行状況.Value
            End If
        Next

        ' Runs whenever at least one user was attempted, including a cancelled run, so the cached
        ' user data and the CSV reflect the users that were processed.
        If 0 < bar進行状況.Value Then
            Debug.Print("一括月展開キャッシュ保存:" & fc.d日付関係.当日(False))
            mCashManager.s_実績一括月展開専用_利用者情報キャッシュ更新()
        End If


        If 0 < bar進行状況.Value Then
            mログ_月展開情報.f_CSVファイル出力(Me.対象年月YYYYMM_Int, i対象年月_FK_利用者リスト, PropIni.実績一括CSV出力_一行にまとめる)
        End If


        Return ret処理件数
    End Function


    ''' <summary>
    ''' Rewrites one user's month inside the lock. It recalculates with schedule reflection on, and
    ''' replaces the 実績 month-unit row. For non-自立 users it also replaces the 実績 単位数管理 and 提供票_月間
    ''' rows. It creates 予定 month-unit and 単位数管理 rows only when no 予定 month-unit row exists, then
    ''' saves residence services for the listed editions. It always returns True.
    ''' </summary>
    Private Function db月展開(ByVal adoObj As cAdo) As Boolean
        Dim en_プランまたは実績 As en.プランまたは実績 = Nothing
        Dim 対象年月 As DateTime = fc.d日付関係.西暦YM_Int2Date月初(Me.対象年月YYYYMM_Int)

        Dim o請求 As cV4_請求_利用者情報 = Nothing
        Dim o利用者_プロパティ As c利用者_プロパティ = Nothing
        Dim o実績月単位情報 As cV4_請求_月単位情報 = Nothing
        Dim o単位数管理リスト As List(Of cV4_単位数管理DB_データ) = Nothing

        '請求計算の実施
        Call s_Calc月展開用の請求計算(adoObj, mFK_利用者_月展開用, Me.対象年月YYYYMM_Int, o請求, o単位数管理リスト, o利用者_プロパティ, o実績月単位情報, mIs利用者_プロパティの強制_初期データ読込みを行う, Me.継続支援加算Orサービス提供体制強化加算, True)

        '月単位情報の書き込み
        Dim tblName As String
        Dim whereClaim As String
        ' Deletes the existing 実績 month-unit row for this user and month: SelectUpdate visits each
        ' match, and Delete followed by Update removes it.
        tblName = "T_実績管理_月間個人実績_月単位"
        whereClaim = mV4_Ado.SQL_検索_FK_利用者(mFK_利用者_月展開用, False) _
                                & " And " & mV4_Ado.SQL_検索_対象年月(対象年月, False)

        For Each oAdo As cAdo In New SelectUpdate(tblName, whereClaim, adoObj)
            oAdo.Delete()
            oAdo.Update()
        Next

        '前月の月単位情報を引き継ぐ
        adoObj.GetRs_SelectAll(tblName, String.Format("[FK_利用者] = '{0}' And [対象年月] = '{1}'", mFK_利用者_月展開用, fc.d日付関係.西暦YM_Int(対象年月.AddDays(-1))), "")
        ' The previous month is found by stepping back one day from the 1st. For example,
        ' 2024-04-01 becomes 2024-03-31, giving 202403. Only when that row exists are its limit
        ' amount copied and the 加算 choice stored; otherwise the values set during the calculation
        ' remain.
        If adoObj.EOF = False Then
            Dim o前月 = New cV4_請求_月単位情報(mFK_利用者_月展開用, fc.d日付関係.西暦YM_Int(対象年月.AddDays(-1)))
            o前月.LoadData_Ado(adoObj)
            o実績月単位情報.区分支給限度基準額 = o前月.区分支給限度基準額
            o実績月単位情報.継続支援加算Orサービス提供体制強化加算 = Me.継続支援加算Orサービス提供体制強化加算
        End If

        ' Appends the freshly built month-unit record in place of the deleted one.
        For Each oAdo As cAdo In New SelectAppend(tblName, adoObj)
            oAdo.Append()

            o実績月単位情報.SaveData_Ado(oAdo)

        Next


        ' 自立 users get only the month-unit row. They have no 単位数管理 or 提供票, which matches the
        ' "月単位情報のみ" comment shown in the list.
        If (o利用者_プロパティ._利用者キャッシュ.Is自立) = False Then
            '単位数管理と提供票月間の作成
            tblName = "T_実績管理_単位数管理"
            whereClaim = mV4_Ado.SQL_検索_FK_利用者(mFK_利用者_月展開用, False) _
                                    & " And " & mV4_Ado.SQL_検索_対象年月(対象年月, False)

            For Each oAdo As cAdo In New SelectUpdate(tblName, whereClaim, adoObj)
                oAdo.Delete()
                oAdo.Update()
            Next
            ' Each unit-count entry is appended and committed one by one after the old rows for
            ' the month are gone.
            For Each oAdo As cAdo In New SelectAppend(tblName, adoObj)
                For Each o As cV4_単位数管理DB_データ In o単位数管理リスト
                    oAdo.Append()
                    o.SaveData_Ado(oAdo)
                    oAdo.Update()
                Next
            Next

            '提供票月間情報の書き込み
            '  完全に書き替える
            '  最初にDelete/Updateですべて消してから、Insertする
            tblName = "T_予定管理_提供票_月間"
            whereClaim = mV4_Ado.SQL_検索_FK_利用者(mFK_利用者_月展開用, False) _
                                    & " And " & mV4_Ado.SQL_検索_対象年月(対象年月, False)

            For Each oAdo As cAdo In New SelectUpdate(tblName, whereClaim, adoObj)
                oAdo.Delete()
                oAdo.Update()
            Next
            For Each oAdo As cAdo In New SelectAppend(tblName, adoObj)

                ' These rows come from the billing calculation, which has already merged the room
                ' and record schedules because db月展開 passes True for reflection.
                For Each o提供票月間 In o請求.DB提供票_月間_リスト
                    oAdo.Append()

                    o提供票月間.SaveData_Ado(oAdo)
                Next
            Next

            ' Records this user's 加算, attached services and residence services for the CSV written
            ' once the loop ends.
            mログ_月展開情報.s_Make利用者_加算_付帯サービス_居住サービス(o利用者_プロパティ, o請求.DB提供票_月間_リスト)
        End If


        '予定の月単位情報
        Dim IsSkip月単位情報作成 As Boolean = False
        ' The loop only tests whether a 予定 month-unit row exists. If one does, the plan-side month
        ' unit and unit counts are left as they are.
        For Each oAdo As cAdo In New SelectUpdate("T_予定管理_月間個人予定_月単位", mV4_Ado.SQL_検索_FK_利用者(mFK_利用者_月展開用, False) _
                                                                            & " And " & mV4_Ado.SQL_検索_対象年月(対象年月, False), adoObj)
            IsSkip月単位情報作成 = True
        Next


        If IsSkip月単位情報作成 = False Then
            ' The plan-side month unit is a copy of the 実績 one, given its own new 更新キー and the
            ' state 確定.
            For Each oAdo As cAdo In New SelectAppend("T_予定管理_月間個人予定_月単位", adoObj)
                Dim o As New cV4_請求_月単位情報("", 0)
                With o
                    .Clone(o実績月単位情報)
                    .更新キー = System.Guid.NewGuid().ToString
                    .状態 = "確定"
                End With
                oAdo.Append()
                o.SaveData_Ado(oAdo)
            Next
        End If


        '単位数管理
        If o利用者_プロパティ._利用者キャッシュ.Is自立 = False Then
            ' Plan unit counts are replaced only when the plan month unit was created just above
            ' and there is at least one entry. Each entry gets a new 更新キー, so the 予定 rows do not
            ' share keys with the 実績 rows saved earlier from the same objects.
            If (IsSkip月単位情報作成 = False) AndAlso (0 < o単位数管理リスト.Count) Then
                For Each oAdo As cAdo In New SelectUpdate("T_予定管理_単位数管理", mV4_Ado.SQL_検索_FK_利用者(mFK_利用者_月展開用, False) _
                                                                                    & " And " & mV4_Ado.SQL_検索_対象年月(対象年月, False), adoObj)
                    oAdo.Delete()
                    oAdo.Update()
                Next
                For Each oAdo As cAdo In New SelectAppend("T_予定管理_単位数管理", adoObj)

                    For Each o As cV4_単位数管理DB_データ In o単位数管理リスト
                        oAdo.Append()
                        o.更新キー = System.Guid.NewGuid.ToString
                        o.SaveData_Ado(oAdo)
                        oAdo.Update()
                    Next
                Next
            End If
        End If

        ' Residence-service rows are derived from room information, and only for these editions.
        If (fc.Is生活介護_ワイド版) OrElse (fc.Is老健版) OrElse (fc.Is特養版) OrElse (fc.Is介護医療院版) Then
            Dim lst居住サービスデータ_リスト As List(Of cデータ_居住利用) = o利用者_プロパティ.f_Make居住サービス_部屋情報から()
            f_Save月展開用_居住サービスデータ(adoObj, lst居住サービスデータ_リスト)
        End If

        ' Writes the user's master row back with its own key, so that row is also updated inside
        ' this locked transaction. Only the first match is handled.
        For Each oAdo As cAdo In New SelectUpdate("M_利用者_個人", String.Format("[PK_利用者] = '{0}'", o利用者_プロパティ._利用者キャッシュ.PK_Key), adoObj)
            oAdo.SetString("PK_利用者", o利用者_プロパティ._利用者キャッシュ.PK_Key)
            oAdo.Update()
            Exit For
        Next

        Return True
    End Function

#Region " 月展開用 "

    ''' <summary>
    ''' Replaces one user's residence-service rows for one month. The user and month are taken from
    ''' the first element, so every element must share them. An empty or Nothing list returns True
    ''' and deletes nothing.
    ''' </summary>
    Public Shared Function f_Save月展開用_居住サービスデータ(ByVal adoObj As cAdo, ByVal i居住サービスデータ_リスト As List(Of cデータ_居住利用)) As Boolean

        If (i居住サービスデータ_リスト Is Nothing) OrElse (i居住サービスデータ_リスト.Count = 0) Then
            Return True
        End If
        Dim FK_利用者 As String = i居住サービスデータ_リスト(0).FK_利用者
        Dim 対象年月int As Integer = i居住サービスデータ_リスト(0).対象年月

        '既存のデータをDel
        Dim sb As New Text.StringBuilder
        sb.Append(mV4_Ado.SQL_検索_対象年月(対象年月int))
        sb.Append(" And ")
        sb.Append(mV4_Ado.SQL_検索_FK_利用者(FK_利用者))
        sb.Append(" And ")
        ' Only rows with no care-record category, further narrowed by the fragment from en, are
        ' deleted, so other rows for the month are kept.
        sb.Append("ケア記録分類 IS NULL")

        sb.Append(" And ")
        sb.Append(en.居住サービス_SQL_展開時削除しない対象)


        For Each oAdo In New SelectUpdate(cデータ_居住利用._TBL名, sb.ToString, adoObj)
            oAdo.Delete()
            oAdo.Update()
        Next

        If 0 < i居住サービスデータ_リスト.Count Then


            '新規
            For Each oAdo In New SelectAppend(cデータ_居住利用._TBL名, adoObj)
                For Each o As cデータ_居住利用 In i居住サービスデータ_リスト
                    oAdo.Append()
                    ' Every inserted row gets a new 更新キー and 設定画面ID "1". Save_1レコード writes the
                    ' fields listed in MyPublicFieldList.
                    o.更新キー = System.Guid.NewGuid.ToString
                    o.設定画面ID = "1"
                    oAdo.Save_1レコード(o, cデータ_居住利用.MyPublicFieldList)

                Next
            Next
        End If

        Return True
    End Function


#End Region

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Builds the grid and selection state before the form is shown.
        initControls()
    End Sub

    ''' <summary>
    ''' Order matters here: the checkbox column is created before rows are added, and the list is
    ''' built before it is displayed. If no user qualifies, the form closes at once through the
    ''' Cancel handler.
    ''' </summary>
    Private Sub initControls()
        With Me
            .My一覧SelectList1._CheckBox_X = 1
            .My一覧SelectList1._CreateCheckBox()

            .lbl件数.Text = ""
        End With

        make利用者リスト()
        show一行編集データ()

        ' PrepareIfNeeded's result decides whether the group is shown. The Integer.MinValue start
        ' is what OK treats as "not selected".
        Me.grp同時算定不可.Visible = Me.My同時算定不可加算_入居継続支援Orサービス提供体制強化.PrepareIfNeeded(Nothing, Nothing, Integer.MinValue)
        If Me.grp同時算定不可.Visible Then
            grp同時算定不可.Text &= String.Format("（{0}実績のみ）", fc_.Get入所Or入居)
        End If

        If 0 = m全利用者_月展開データ_リスト.Count Then
            MsgBox("一括月展開対象の利用者がいません。")
            Cancel_Button_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Loads the month's room reservations and builds one entry per valid user who has an
    ''' overlapping reservation. It sets that user's eligibility and comment, then unchecks by
    ''' default any user whose results already exist. Later checks overwrite the comment, so the
    ''' last matching reason is the one shown.
    ''' </summary>
    Private Sub make利用者リスト()
        m全利用者_月展開データ_リスト.Clear()

        Dim day_from As DateTime = fc.d日付関係.西暦YM_Int2Date月初(Me.対象年月YYYYMM_Int)
        Dim day_to As DateTime = fc.d日付関係.西暦YM_Int2Date月末(Me.対象年月YYYYMM_Int)


        Dim adoObj = fc.AdoObj_Seq
        m対象年月における部屋予約リスト = New List(Of cデータ_予約情報)
        ' Three overlap tests: the start is in the month, the end is in the month, or the first of
        ' the month lies inside the reservation. For example, a reservation from March 20 to May
        ' 10 is picked for April only by the third test.
        For Each oAdo As cAdo In New SelectAll("T_施設利用管理_部屋予約", _
                                    String.Format("(([開始日] Between '{0}' And '{1}') Or ([終了日] Between '{0}' And '{1}') Or ('{0}' Between [開始日] And [終了日]))", _
                                    day_from, day_to), _
                                    "[開始日], [終了日]", adoObj)

            Dim o As New cデータ_予約情報
            o.LoadData_Ado(oAdo)
            m対象年月における部屋予約リスト.Add(o)
        Next

        For Each o利用者 In mCashManager.mRiyosya
            If o利用者 Is Nothing Then Continue For

            If o利用者.IsYuko = False Then Continue For

            For Each o予約 In m対象年月における部屋予約リスト
                If o予約.FK_利用者 = o利用者.PK_Key Then

                    ' Repeats the overlap test in memory, with both ends included, for each
                    ' reservation that belongs to this user.
                    If fc.d日付関係.Isお互いの期間が重なっている(day_from, day_to, o予約.開始日, o予約.終了日, True) Then

                        Dim o月展開用 As c月展開用_利用者 = Nothing
                        m全利用者_月展開データ_リスト.TryGetValue(o利用者.PK_Key, o月展開用)
                        If o月展開用 Is Nothing Then
                            o月展開用 = New c月展開用_利用者
                            o月展開用.Is月展開_不可 = False
                            o月展開用.Isデフォルト_月展開可能 = True
                            m全利用者_月展開データ_リスト.Add(o利用者.PK_Key, o月展開用)
                        End If
                        With m全利用者_月展開データ_リスト(o利用者.PK_Key)
                            .cr = o利用者
                            ' Insurance information as of the 1st of the month. An empty HihoNo
                            ' blocks expansion unless the user is 自立.
                            .hd = o利用者.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date月初(Me.対象年月YYYYMM_Int), False, "")
                            .部屋スケジュール_リスト.Add(o予約)
                            If "" = .hd.HihoNo Then
                                If o利用者.Is自立 Then
                                    If fc.Is生活介護_ワイド版 Then
                                        .コメント = "『自立』利用者のため居住サービスのみ展開します"
                                    Else
                                        .コメント = "『自立』利用者のため、月単位情報のみ作成します"
                                    End If
                                Else
                                    .コメント = "被保険者証が未登録です"
                                    .Is月展開_不可 = True
                                End If
                            End If
                            ' Checks run from lowest to highest priority. A reservation that is
                            ' both old-style and unconfirmed ends up with the 予約確定 message, and
                            ' once Is月展開_不可 is set it stays set.
                            If "" = o予約.初期値項目01 Then
                                .コメント = "旧バージョンで作成された部屋スケジュールです (" & fc.d日付関係.和暦YMD(o予約.開始日, False) & "～" & fc.d日付関係.和暦YMD(o予約.終了日, False) & ")"
                                .Is月展開_不可 = True
                            End If
                            If o予約.予約確定フラグ = False Then
                                .コメント = "部屋スケジュールの〔予約確定〕が必要です"
                                .Is月展開_不可 = True
                            End If
                            ' A new entry's comment is Nothing, which VB compares as equal to "",
                            ' so the 排せつ check runs only when no earlier reason was set.
                            If "" = .コメント Then

                                If o予約.Is排せつ支援加算_開始月未設定() Then
                                    .コメント = "排せつ支援加算　支援開始月が未設定です"
                                    .Isデフォルト_月展開可能 = False
                                Else
                                    .コメント = "予定も、同時に確定します"
                                End If
                            End If
                        End With
                    End If
                End If
            Next
        Next

        '既存チェック
        For Each oAdo As cAdo In New SelectAll("T_予定管理_提供票_月間", mV4_Ado.SQL_検索_対象年月(day_from, False), "", adoObj)
            ' An existing 提供票 row with 実績 counts unchecks the user by default. A row with only 予定
            ' counts clears the comment while the user is still checked by default. Blocked users
            ' are left alone.
            Dim o As New cV4_提供票_月間DB_データ
            o.LoadData_Ado(oAdo)
            Dim o月展開 As c月展開用_利用者 = Nothing
            If m全利用者_月展開データ_リスト.TryGetValue(o.FK_利用者, o月展開) Then

                If o月展開.Is月展開_不可 = False Then
                    If 0 < o.実績_実回数 Then
                        o月展開.Isデフォルト_月展開可能 = False
                        o月展開.コメント = "実績がすでに存在します"
                    End If

                    If 0 < o.予定_実回数 Then
                        If o月展開.Isデフォルト_月展開可能 Then
                            o月展開.コメント = ""
                        End If
                    End If
                End If
            End If
        Next

        '自立は提供票月間が作成されないので、月単位情報で確認する
        Dim SQL_WHERE As New cSqlString
        ' 自立 users have no 提供票 rows, so their existing results are detected through the 実績
        ' month-unit table. The check uses every 自立 user's key, not only those in the list.
        For Each o利用者 In mCashManager.mRiyosya
            If o利用者 Is Nothing Then Continue For
            If o利用者.Is自立 = False Then Continue For

            SQL_WHERE.Add(o利用者.PK_Key, True, "'", ",", "")
        Next


        ' When no 自立 user exists, the query is skipped entirely.
        If SQL_WHERE.IsEmpty = False Then

            For Each oAdo As cAdo In New SelectAll("T_実績管理_月間個人実績_月単位", mV4_Ado.SQL_検索_対象年月(day_from, False) & SQL_WHERE.Text("FK_利用者", True, False), "", adoObj)
                Dim o月展開 As c月展開用_利用者 = Nothing
                If m全利用者_月展開データ_リスト.TryGetValue(oAdo.GetString("FK_利用者"), o月展開) Then
                    If o月展開.Is月展開_不可 = False Then
                        o月展開.Isデフォルト_月展開可能 = False
                        o月展開.コメント = "実績がすでに存在します"
                    End If
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the dictionary. A row is checked only when it is not blocked and is
    ''' checked by default. The name is cut to 13 half-width characters, and the comment is dark red
    ''' for blocked rows or blue otherwise. The selection and the button caption are then
    ''' recomputed.
    ''' </summary>
    Private Sub show一行編集データ()
        返却用_選択済み_FK_利用者_リスト.Clear()
        m初期表示チェック済み利用者リスト = New Dictionary(Of String, c月展開用_利用者)

        With Me.My一覧SelectList1
            .Isチェックされたら選択行とみなす = True
            Dim foreColor As Color = Color.Black
            .BeginUpdate()

            For Each kvp In m全利用者_月展開データ_リスト
                Dim o利用者 As c月展開用_利用者 = kvp.Value

                Dim Height1 As Integer = 20
                Dim IsChecked1 As Boolean = If(o利用者.Is月展開_不可 OrElse (o利用者.Isデフォルト_月展開可能 = False), 0, 1)
                If IsChecked1 Then
                    m初期表示チェック済み利用者リスト.Add(o利用者.cr.PK_Key, o利用者)
                End If
                Dim d As New c一覧ComboData(IsChecked1, "", "", o利用者.cr.PK_Key)
                Dim foreColor1 As Color = Color.Black
                d._MyAddItem("", True, foreColor1, Height1)
                d._MyAddItem(fc.s文字関係.Mid_半角文字数指定(o利用者.cr.simei, 13, True), False, foreColor, Height1)

                Height1 = 150

                If "" <> o利用者.コメント Then
                    If o利用者.Is月展開_不可 Then
                        foreColor1 = Color.FromArgb(&HC0, &H0, &H0)
                    Else
                        foreColor1 = Color.Blue
                    End If
                End If
                d._MyAddItem(o利用者.コメント, True, foreColor1, Height1)
                .Items.Add(d)
            Next
            .EndUpdate()
            ' Index -1 with Nothing skips the per-row check and only rebuilds the selection list
            ' and the count label.
            Me.My一覧SelectList1_MyCheckBoxClick(-1, Nothing)
        End With

        If 0 < m初期表示チェック済み利用者リスト.Count Then
            btn全員のチェック.Text = "全員のチェックをはずす"
        Else
            btn全員のチェック.Text = "全員にチェックを入れる"
        End If
    End Sub

    ''' <summary>
    ''' When the caption contains "入れる", every non-blocked user becomes checked by default;
    ''' otherwise all are cleared. Blocked users are always cleared. The redraw then flips the
    ''' caption, unless there is no eligible user, in which case it stays at "入れる".
    ''' </summary>
    Private Sub btn全員のチェックClick(sender As Object, e As EventArgs) Handles btn全員のチェック.Click

        For Each cc1 In Me.My一覧SelectList1.Items

            Dim o1 As c月展開用_利用者 = Nothing
            If m全利用者_月展開データ_リスト.TryGetValue(cc1.内部キー, o1) Then
                If o1.Is月展開_不可 Then
                    o1.Isデフォルト_月展開可能 = False
                Else
                    o1.Isデフォルト_月展開可能 = (0 < InStr(btn全員のチェック.Text, "入れる"))
                End If
            End If
        Next
        show一行編集データ()
    End Sub

    Private Function setData() As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Unchecks a blocked row the user just ticked and explains why, then recounts every row. The
    ''' list therefore always matches the visible checks.
    ''' </summary>
    Private Sub My一覧SelectList1_MyCheckBoxClick(ByVal Index As Integer, ByRef obj As c一覧ComboData) Handles My一覧SelectList1._MyCheckBoxClick
        If obj IsNot Nothing Then
            Dim o As c月展開用_利用者 = Nothing
            If Not m全利用者_月展開データ_リスト.TryGetValue(obj.内部キー, o) Then
                Exit Sub
            End If

            If Not is選択可能データ(o) AndAlso My一覧SelectList1.Items(Index).IsChecked Then
                Dim sサービス種類 As String = ""
                MsgBox("下記の理由により、選択できません。" & vbCr & vbCr & "「" & o.コメント & "」")
                My一覧SelectList1.Items(Index).IsChecked = False
            End If
        End If

        返却用_選択済み_FK_利用者_リスト.Clear()

        Dim Count_Non_Checked As Integer = 0, Count_Checked As Integer = 0
        Dim Current_Page_Index As Integer = 0, Start_Page_Index As Integer = 0, End_Page_Index As Integer = 0

        For Each c As c一覧ComboData In My一覧SelectList1.Items
            If (c.IsChecked) Then
                Count_Checked += 1
                返却用_選択済み_FK_利用者_リスト.Add(c.内部キー)
            Else
                Count_Non_Checked += 1
            End If
        Next
        lbl件数.Text = "選択済:" & Count_Checked & "件  未選択:" & _
                    Count_Non_Checked & "件 / 全 " & My一覧SelectList1.Items.Count & " 件"
    End Sub

    ''' <summary>
    ''' Only a blocked row is refused. Rows unchecked by default, for example because results exist,
    ''' can still be checked by hand.
    ''' </summary>
    Private Function is選択可能データ(item As c月展開用_利用者) As Boolean
        If item.Is月展開_不可 = True Then
            Return False
        End If
        Return True
    End Function

    Private Sub btn確認用CSV出力Click(sender As Object, e As EventArgs) Handles btn確認用CSV出力.Click
        If Me.返却用_選択済み_FK_利用者_リスト Is Nothing OrElse Me.返却用_選択済み_FK_利用者_リスト.Count = 0 Then
            MsgBox("利用者を選択してください。")
            Exit Sub
        End If
        If MsgBox("一括月展開前に確認用として一覧表のCSV出力を行いますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Set just before the shared function runs, so the CSV callback it starts will also
        ' generate residence data from room information.
        mIs確認用CSV出力ボタン_居住サービス生成 = True
        f_Save実績一覧表CSV出力(Me.SaveFileDialog1, Me.対象年月YYYYMM_Int, Me.返却用_選択済み_FK_利用者_リスト, True, Me.継続支援加算Orサービス提供体制強化加算)
    End Sub

    ''' <summary>
    ''' Runs the CSV callback through the progress dialog. The month and count are kept in shared
    ''' fields because that callback is Shared. If a CSV was produced, it offers a save dialog on
    ''' the desktop and moves the file there. It returns True even when nothing was saved.
    ''' </summary>
    Public Shared Function f_Save実績一覧表CSV出力(i保存用ダイアログ As SaveFileDialog, i対象年月YYYYMM_Int As Integer, iFK_利用者_リスト As List(Of String), is一括月展開を行う As Boolean, i継続支援加算Orサービス提供体制強化加算 As Integer) As Boolean
        Dim s_message月展開の一括実施 = "実績の一括"
        If is一括月展開を行う Then
        Else
            s_message月展開の一括実施 = "実績一覧"
        End If

        m対象年月YYYYMM_Int = i対象年月YYYYMM_Int
        m処理件数 = 0
        Dim wDlg As New d実績の一括月展開中
        With wDlg
            .タイトル = s_message月展開の一括実施 & "CSV出力処理中"
            .コールバック用_Is一括月展開で提供票データを再作成 = is一括月展開を行う
            .コールバック用_対象年月_FK_利用者リスト = iFK_利用者_リスト
            .コールバック用_継続支援加算Orサービス提供体制強化加算 = i継続支援加算Orサービス提供体制強化加算
            .addrUpdateProc = AddressOf f_加算見直し版_実績の一括CSV出力
            .ShowDialog(Run.クライアントForm)
        End With
        m処理件数 = wDlg.処理件数

        ' Takes the file name after the last backslash. InStrRev returns 0 when there is none, so
        ' the whole string is kept.
        Dim fname As String = Mid(m対象年月_CSV出力ファイル, InStrRev(m対象年月_CSV出力ファイル, "\") + 1)
        If is一括月展開を行う Then
        Else
            fname = Replace(fname, "月展開_", "実績一覧_")
        End If

        Dim d As String = ""
        If "" <> m対象年月_CSV出力ファイル Then
            With i保存用ダイアログ
                .Title = s_message月展開の一括実施 & "CSV出力データを保存するフォルダとファイル名を指定してください。"
                .CheckPathExists = True
                .InitialDirectory = fc.fファイル関係.デスクトップ_フォルダ名取得()
                .Filter = "CSVデータ(*.CSV)|*.CSV|すべてのファイル(*.*)|*.*"
                .FileName = fname
                If .ShowDialog() = DialogResult.OK Then
                    d = .FileName
                    fc.fファイル関係.ファイルを移動(m対象年月_CSV出力ファイル, d)
                    MsgBox("CSVファイルを出力しました - (" & m処理件数 & "名)")
                End If
            End With
        End If
        Return True
    End Function

    ''' <summary>
    ''' Progress callback for CSV output. It runs the same per-user calculation as the expansion on
    ''' the Seq connection but writes no database rows. The CSV is written only when the count is
    ''' positive, so a cancelled run produces no file, unlike the expansion.
    ''' </summary>
    Private Shared Function f_加算見直し版_実績の一括CSV出力(ByRef IsCancel As Boolean, _
                                        ByVal i対象年月_FK_利用者リスト As List(Of String), _
                                        ByVal is一括月展開で提供票データを再作成 As Boolean, _
                                        ByVal lblメッセージ As Label, _
                                        ByVal bar進行状況 As ProgressBar, _
                                        ByVal i継続支援加算Orサービス提供体制強化加算 As Integer) As Integer
        ' Copies and resets the shared flag at once, so a later run started from elsewhere does
        ' not inherit it.
        Dim is確認用CSV出力ボタン_居住サービス生成 As Boolean = mIs確認用CSV出力ボタン_居住サービス生成
        mIs確認用CSV出力ボタン_居住サービス生成 = False

        lblメッセージ.Text = "一括で計算を行います..."
        lblメッセージ.Refresh()
        bar進行状況.Value = 0
        bar進行状況.Maximum = i対象年月_FK_利用者リスト.Count

        Dim lst_利用者名 As New List(Of String)
        For Each FK_利用者 As String In i対象年月_FK_利用者リスト
            Dim o As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
            lst_利用者名.Add(o.PK_Key & " " & o.simei)
        Next

        cデータ_登録_有料サービス.CreateCash(False)

        ' Cleared so the caller sees an empty path when no CSV is written.
        m対象年月_CSV出力ファイル = ""
        mログ_月展開情報 = New cログ_月展開スケジュール(m対象年月YYYYMM_Int)

        Dim ret処理件数 As Integer = 0

        Dim adoObj = fc.AdoObj_Seq
        ' Forced initial load only for the first user, as in the expansion loop.
        Dim is利用者_プロパティの強制_請求ならば対象外 As Boolean = True
        For Each FK_利用者 As String In i対象年月_FK_利用者リスト
            mFK_利用者_月展開用 = FK_利用者

            Dim o As cCashRiyosya = mCashManager.Get利用者情報(mFK_利用者_月展開用)
            lblメッセージ.Text = o.simei & " さんを処理しています...(" & (bar進行状況.Value + 1) & "/" & i対象年月_FK_利用者リスト.Count & ")"
            lblメッセージ.Refresh()
            bar進行状況.Increment(1)
            fc._DoEvents()

            Dim en_プランまたは実績 As en.プランまたは実績 = Nothing

            Dim 対象年月 As DateTime = fc.d日付関係.西暦YM_Int2Date月初(m対象年月YYYYMM_Int)
            Dim o請求 As cV4_請求_利用者情報 = Nothing
            Dim o利用者_プロパティ As c利用者_プロパティ = Nothing
            Dim o実績月単位情報 As cV4_請求_月単位情報 = Nothing
            Dim o単位数管理リスト As List(Of cV4_単位数管理DB_データ) = Nothing

            '請求計算の実施
            Call s_Calc月展開用の請求計算(adoObj, mFK_利用者_月展開用, m対象年月YYYYMM_Int, o請求, o単位数管理リスト, o利用者_プロパティ, o実績月単位情報, is利用者_プロパティの強制_請求ならば対象外, i継続支援加算Orサービス提供体制強化加算, is一括月展開で提供票データを再作成)
            is利用者_プロパティの強制_請求ならば対象外 = False

            ' For the confirmation CSV only, residence data is built from room information when
            ' the user has no expanded residence rows yet, so the preview shows what an expansion
            ' would create.
            If is確認用CSV出力ボタン_居住サービス生成 Then
                If o利用者_プロパティ.DB居住サービス_既存の展開済みデータ_リスト.Count = 0 Then
                    o利用者_プロパティ.DB居住サービス_既存の展開済みデータ_リスト = o利用者_プロパティ.f_Make居住サービス_部屋情報から()
                End If
            End If

            mログ_月展開情報.s_Make利用者_加算_付帯サービス_居住サービス(o利用者_プロパティ, o請求.DB提供票_月間_リスト)

            If True = IsCancel Then
                ret処理件数 = -bar進行状況.Value
                Exit For
            Else
                ret処理件数 = bar進行状況.Value
            End If
        Next
        If 0 < bar進行状況.Value Then
            If 0 < ret処理件数 Then
                m対象年月_CSV出力ファイル = mログ_月展開情報.f_CSVファイル出力(m対象年月YYYYMM_Int, i対象年月_FK_利用者リスト, PropIni.実績一括CSV出力_一行にまとめる)
            End If
        End If

        Return ret処理件数
    End Function


    ''' <summary>
    ''' Calculates billing for one user and month and returns the results through the ByRef
    ''' arguments. It loads the billing data with public expenses and reductions, builds the user
    ''' properties and a new 確定 実績 month unit, optionally rebuilds the schedules from rooms and
    ''' records, then fills the unit-count list and the schedule list.
    ''' </summary>
    Public Shared Sub s_Calc月展開用の請求計算(adoObj As cAdo, _
                                                iFK_利用者 As String, _
                                                i対象年月YYYYMM_Int As Integer, _
                                                ByRef o請求計算情報 As cV4_請求_利用者情報, _
                                                ByRef o単位数管理リスト As List(Of cV4_単位数管理DB_データ), _
                                                ByRef o利用者_プロパティ As c利用者_プロパティ, _
                                                ByRef o実績_月単位情報 As cV4_請求_月単位情報, _
                                                ByVal is利用者_プロパティの強制_初期データ読込みを行う As Boolean, _
                                                ByVal i継続支援加算Orサービス提供体制強化加算 As Integer, _
                                                Optional is月展開後スケジュールに反映する As Boolean = False
                                               )
        o請求計算情報 = New cV4_請求_利用者情報
        Dim en_プランまたは実績 As en.プランまたは実績 = Nothing
        Dim 対象年月 As DateTime = fc.d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int)
        '------------------------------------------------------------------------------------------

        '請求計算の実施
        o請求計算情報.InitLoad(en_プランまたは実績, iFK_利用者, fc.d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int), en.請求_初期DB読込み_オプション.請求, False, adoObj, False, Date.MinValue, Date.MinValue, cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし, False, 0, 0)
        ' Public-expense data is built before the reduction, and both run before the user
        ' properties and schedules are built.
        o請求計算情報.Make公費情報(対象年月, Nothing, False)

        o請求計算情報.Make負担額減額(対象年月, Nothing)

        '------------------------------------------------------------------------------------------

        o利用者_プロパティ = New c利用者_プロパティ(en_プランまたは実績, False, is利用者_プロパティの強制_初期データ読込みを行う, iFK_利用者, i対象年月YYYYMM_Int)
        ' The multi-bed reason is applied to the 提供票 rows loaded by InitLoad, before any merge
        ' happens.
        o利用者_プロパティ.s_Set多床室摘要理由_提供票月間データ(en_プランまたは実績, o請求計算情報.DB提供票_月間_リスト)

        ' The primary key takes the form user_YYYYMM_0. For example, user K01 in April 2024 gets
        ' "K01_202404_0". A new 更新キー is generated on every call.
        o実績_月単位情報 = New cV4_請求_月単位情報(iFK_利用者, i対象年月YYYYMM_Int)
        With o実績_月単位情報
            .更新キー = System.Guid.NewGuid.ToString()
            .PK_メイン = iFK_利用者 & "_" & i対象年月YYYYMM_Int & "_" & 0
            .状態 = "確定"

            If m認証.Is認証_生活介護版_特定施設 Then
                .特定施設_医療機関連携 = en.enumToString(o利用者_プロパティ.特定施設_医療機関連携加算_算定方法, True)
                o請求計算情報.DB月単位情報_実績.特定施設_医療機関連携 = .特定施設_医療機関連携
            End If

            .継続支援加算Orサービス提供体制強化加算 = i継続支援加算Orサービス提供体制強化加算
        End With

        o単位数管理リスト = New List(Of cV4_単位数管理DB_データ)

        With o請求計算情報
            If (is月展開後スケジュールに反映する) Then

                ' バックアップ
                o利用者_プロパティ.s_Backup付帯サービス情報(o利用者_プロパティ.DB提供票_部屋情報のみ反映_リスト)

                ' 部屋情報に未記載の加算を退避する
                With o利用者_プロパティ
                    ' Backups come first because the clear and merge below overwrite the 実績 side.
                    ' The restores afterwards put back attached services and 加算 that room
                    ' information does not hold.
                    .s_Backup部屋情報に存在しない加算(en.プランまたは実績.result実績, o請求計算情報.DB月単位情報_実績, o請求計算情報.DB提供票_月間_リスト)
                End With

                ' Clears the 実績 day data of each row before the merge, so only the merged schedule
                ' remains.
                Call c利用者_プロパティ.s_Clear提供票_日付情報_予定または実績部分(en.プランまたは実績.result実績, o請求計算情報.DB提供票_月間_リスト)

                ' 部屋情報反映 
                Call c利用者_プロパティ.s_Merge提供票データ(o請求計算情報.DB提供票_月間_リスト, o利用者_プロパティ, o利用者_プロパティ.DB提供票_記録から反映後_リスト, en.プランまたは実績.result実績, True)

                ' Mutually exclusive 加算 are cleared against the selected choice, except when the
                ' schedule is short-stay only.
                If o請求計算情報.Isショートステイスケジュールのみ(en.プランまたは実績.result実績) = False Then
                    With o利用者_プロパティ
                        .Clear提供票_同時算定不可(en.プランまたは実績.result実績, o請求計算情報.DB提供票_月間_リスト, i継続支援加算Orサービス提供体制強化加算)
                    End With
                End If

                If (fc.Is特養版) Then
                    o利用者_プロパティ.s_Set医療連携強化加算の摘要_提供票月間データ(en.プランまたは実績.result実績, o請求計算情報.DB提供票_月間_リスト)
                    Dim 医療連携強化加算の摘要_提供票月間データ As String = o利用者_プロパティ.f_Get医療連携強化加算の摘要_提供票月間データ(en.プランまたは実績.result実績, o請求計算情報.DB提供票_月間_リスト)
                    o実績_月単位情報.短期入所_摘要_医療連携強化加算 = 医療連携強化加算の摘要_提供票月間データ
                End If

                If (fc.Is老健版) Then
                    o利用者_プロパティ.s_Set重度療養管理加算の摘要_提供票月間データ(en.プランまたは実績.result実績, o請求計算情報.DB提供票_月間_リスト)
                    Dim 重度療養管理加算の摘要_提供票月間データ As String = o利用者_プロパティ.f_Get重度療養管理加算の摘要_提供票月間データ(en.プランまたは実績.result実績, o請求計算情報.DB提供票_月間_リスト)
                    o実績_月単位情報.短期老健_摘要_重度療養加算 = 重度療養管理加算の摘要_提供票月間データ
                End If

                ' 部屋情報に記載されていない加算・摘要を戻す
                Call o利用者_プロパティ.s_Restore部屋情報に存在しない加算(en.プランまたは実績.result実績, o実績_月単位情報, o請求計算情報.DB提供票_月間_リスト)

                ' Restores the attached services saved at the start of this block, after the 加算
                ' restore.
                o利用者_プロパティ.s_Restore付帯サービス情報(o請求計算情報.DB提供票_月間_リスト)

                ' 提供票_月間
                Dim IsSelect予定 As Boolean = True
                ' The plan is rebuilt from room information only when no insured row has plan
                ' counts. For example, a single insured row with 予定_実回数 of 2 leaves the existing
                ' plan untouched.
                For Each o提供票月間 In o請求計算情報.DB提供票_月間_リスト
                    If o提供票月間.Is保険外_スケジュール = False Then
                        If 0 < o提供票月間.予定_実回数 Then
                            IsSelect予定 = False
                            Exit For
                        End If
                    End If

                Next
                If IsSelect予定 Then
                    With o利用者_プロパティ
                        ' Merges room information into the plan side. For these editions it also
                        ' sets the plan-only 療養食加算 and clears mutually exclusive 加算, unless the
                        ' plan is short-stay only.
                        Call c利用者_プロパティ.s_Merge提供票データ(o請求計算情報.DB提供票_月間_リスト, o利用者_プロパティ, o利用者_プロパティ.DB提供票_部屋情報のみ反映_リスト, en.プランまたは実績.plan予定, True)

                        If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
                            o利用者_プロパティ.f_Set提供票_予定のみ_療養食加算(o請求計算情報.DB提供票_月間_リスト)
                        End If

                        If o請求計算情報.Isショートステイスケジュールのみ(en.プランまたは実績.plan予定) = False Then
                            .Clear提供票_同時算定不可(en.プランまたは実績.plan予定, o請求計算情報.DB提供票_月間_リスト, i継続支援加算Orサービス提供体制強化加算)
                        End If
                    End With

                End If
            End If

            ' サービス種類別単位数リストの用意

            Call .Makeサービス種類別単位数リスト初期化(en_プランまたは実績, o請求計算情報.DB提供票_月間_リスト, o実績_月単位情報, o単位数管理リスト)

            ' The schedule list is built from the 提供票 rows after any merge above, and the 別表 list
            ' is then built from that schedule and the unit counts.
            .提供票_月間スケジュールリスト = .Make提供票リスト(en_プランまたは実績, o請求計算情報.DB提供票_月間_リスト)

            Dim lst別表 As List(Of cV4_請求_基本) = .Make別表リスト(en_プランまたは実績, .提供票_月間スケジュールリスト, o単位数管理リスト, False)

        End With
    End Sub

#Region " 独自クラス -- 月展開用 "
    ''' <summary>
    ''' One grid row's data: its cached user, insurance data, overlapping reservations, flags and
    ''' display comment. Is月展開_不可 blocks selection, and Isデフォルト_月展開可能 sets the initial check.
    ''' </summary>
    Public Class c月展開用_利用者
        Public cr As cCashRiyosya
        Public hd As cCashHokensyo
        Public 部屋スケジュール_リスト As New List(Of cデータ_予約情報)
        Public Is月展開_不可 As Boolean
        Public Isデフォルト_月展開可能 As Boolean
        Public コメント As String
        ''' <summary>
        ''' Debug text: × for blocked, ● for checked by default, ○ otherwise, then the name, or "?"
        ''' when none, and at most the first three reservations.
        ''' </summary>
        Public Shadows Function ToString() As String
            Dim s As String = ""
            s &= IIf(Is月展開_不可, "×", IIf(Isデフォルト_月展開可能, "●", "○"))

            s &= " " & IIf(cr Is Nothing, "?", cr.simei)
            If 0 < Me.部屋スケジュール_リスト.Count Then
                s &= " " & makeRoomInf(Me.部屋スケジュール_リスト(0))
            End If
            If 1 < Me.部屋スケジュール_リスト.Count Then
                s &= " " & makeRoomInf(Me.部屋スケジュール_リスト(1))
            End If
            If 2 < Me.部屋スケジュール_リスト.Count Then
                s &= " " & makeRoomInf(Me.部屋スケジュール_リスト(2))
            End If
            Return s
        End Function

        ''' <summary>
        ''' Marks the reservation &lt;新&gt; when 初期値項目01 is set, the same test that makes the list
        ''' call a reservation old-style. 【確】 marks a confirmed one. The text ends with the era
        ''' dates, the building, the floor and rm indexed by the last character of the room code.
        ''' </summary>
        Private Function makeRoomInf(ByVal item As cデータ_予約情報) As String
            Dim s As String = ""
            s &= IIf("" = item.初期値項目01, "<　>", "<新>")
            s &= IIf(item.予約確定フラグ, "【確】", "　　　")

            s &= " " & fc.d日付関係.和暦YMD(item.開始日) & "～" & fc.d日付関係.和暦YMD(item.終了日)
            Dim rm As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(item.FK_部屋コード)
            s &= " " & rm.棟名 & " " & rm.フロア情報 & " " & rm(Mid(item.FK_部屋コード, Len(item.FK_部屋コード)))
            Return s
        End Function

    End Class
#End Region
End Class
