' Saves the facility schedule screen's month for the selected user, either in plan or actual mode,
' and returns whether the whole save succeeded. It first runs checks without a lock: the
' care-state check in actual mode, save permission, and a warning for days with two services. It
' then reads the stored rows and takes a DB lock unless a connection is already held in mAdoObj.
' Under that lock it writes service rows, unit counts and the month record, and on a first
' facility confirmation it copies the plan into the actual tables. It can also record a death
' date, and it releases or cancels the lock in Finally.
Option Strict Off
Imports System.Collections.Generic
Imports FCLib
Imports FCLib.mEnum
Imports System.Text
Imports System.Windows.Forms
Imports FCLib.fc

'***************************************************************************
' 
'　機能： スケジュール画面(施設系)を定義するクラス
'
'　備考：
'***************************************************************************


Partial Public Class c施設系_予定管理_スケジュール画面
    Inherits c画面_基本_利用者リストあり

    '**********************************************************************
    '　機能： DBデータ保存処理本体
    '
    '　備考： 
    '**********************************************************************
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim m_プランの確定方法 As en.プランの確定方法

        ' The pending confirm method is copied to a local and the field reset to 未定 at once, so it
        ' applies only to this call even when the save returns early or fails.
        m_プランの確定方法 = mプランの確定方法
        mプランの確定方法 = en.プランの確定方法.未定
        ' Cleared here and set again near the end from the result of s_delete条件付き実績データ.
        mIs実績クリアによる画面再表示 = False
        '**********************************************************************
        '暫定-1 7.0.107.2
        If Is実績 AndAlso fc.Is老健版 Then
            ' A non-empty return is the message to show; empty means the state is acceptable. The
            ' save stops before the permission check or any DB access.
            Dim ret As String = Me.f_isOK_重度療養管理加算の入所者の状態(予定または実績モード, Me.m請求計算情報.DB提供票_月間_リスト)
            If ret <> "" Then
                MsgBox(ret, MsgBoxStyle.Exclamation)
                Return False
            End If
        End If
        '**********************************************************************
        If Not is保存権限確認(False) Then
            ' Returns False without touching the database when the user may not save.
            Return False
        End If

        'チェックCode
        Dim check(31) As String
        ' check(i) holds the name of the last service code seen on day i (1..31). Only the first
        ' collision shows a message; later collisions are silent. A duplicate only warns, and the
        ' save continues.
        Dim is重複メッセージ表示済 As Boolean = False
        For Each db As cV4_提供票_月間DB_データ In Me.m請求計算情報.DB提供票_月間_リスト
            For i As Integer = 1 To 31
                ' Passing "" asks for the main service's day value; a value above zero means the
                ' row is scheduled on day i.
                Dim day As Integer = db.Get日付(Me.予定または実績モード, i, "")
                If 0 < day Then
                    ' Type 99 rows are skipped before check(i) is written, so they never collide
                    ' with other rows or with each other.
                    If 99 = db.intサービス種類 Then
                        '外泊時訪問時はチェックなし
                        Continue For
                    End If
                    If Not is重複メッセージ表示済 Then
                        If Not "" = check(i) Then
                            ' Example: rows A then B both set on day 5 give "5日のスケジュールが重複しています。"
                            ' naming A and B.
                            MsgBox(i & "日のスケジュールが重複しています。" & vbCr & vbCr & "「" & check(i) & "」と「" & db.サービスコード名称 & "」")
                            is重複メッセージ表示済 = True
                        End If
                    End If

                    ' Overwritten every time, so a third row on the same day is compared with the
                    ' second, not the first.
                    check(i) = db.サービスコード名称
                End If
            Next
        Next

        ' Integer.MinValue marks "no selection". It is still written to 施設系指定_外泊日数 later when no
        ' item or an empty key is chosen.
        Dim 外泊日数 As Integer = Integer.MinValue
        If objCmb外泊日数指定.SelectedItem IsNot Nothing Then
            '特定施設 入所者生活介護
            Dim cb As cComboData = objCmb外泊日数指定.SelectedItem
            If "" <> cb.内部キー Then
                外泊日数 = ToInt(cb.内部キー, False)
            End If
        End If

        Dim isEvent設定の必要有り As Boolean = False
        ' The plan month record gives the death date by default; actual mode uses the actual
        ' record's date instead.
        Dim m_death As DateTime = Me.m請求計算情報.DB月単位情報_プラン.ターミナルケア加算_死亡日
        If 予定または実績モード = en.プランまたは実績.実績 Then
            m_death = Me.m請求計算情報.DB月単位情報_実績.ターミナルケア加算_死亡日
        End If
        Dim rid As cCashRiyosya = mCashManager.Get利用者情報(mSelected利用者Key)
        ' The question is asked only when the user has no facility exit date yet and a death date
        ' is set. Yes only raises a flag. The user and admission tables are updated near the end,
        ' after the other saves have run.
        If mAdo.isNullDate(rid.SisetuTaisyoBi) AndAlso Not mAdo.isNullDate(m_death) Then
            If MsgBoxResult.Yes = _
            MsgBox("死亡日を利用者情報の" & CStr(IIf(fc.Is生活介護版, "「退居日付」", "退所日付")) & "に設定しますか？", _
                    MsgBoxStyle.YesNo) Then
                isEvent設定の必要有り = True
            End If
        End If

        ' Always True here and passed unchanged to s_delete条件付き実績データ.
        Dim isBackup無 As Boolean = True
        mIsInvokeSaveData後の画面再表示あり = False

        Dim isSaveOK As Boolean = False
        Dim m_AdoObj As cAdo = fc.AdoObj_Seq
        Dim strSQL As String = ""
        Dim m_DB提供票_月間_施設_New_List As New List(Of cV4_提供票_月間DB_データ)

        Dim m_予定または実績モード As en.プランまたは実績 = Me.予定または実績モード

        ' The record being saved is looked up in the month combo list by the key of
        ' mOldSelected_Cmb対象年月, not by the current selection.
        Dim m_プラン As cV4_請求_月単位情報 = cV4_請求_月単位情報.Find(Me.mCmb対象年月リスト, Me.mOldSelected_Cmb対象年月.内部キー)
        ' The month record table is the plan table in plan mode and DB_TBL_NAME in actual mode.
        ' The same choice is made for the unit-count table and list below.
        Dim m_月単位情報DB_Name As String = "T_予定管理_月間個人予定_月単位"
        If 予定または実績モード = en.プランまたは実績.実績 Then
            m_月単位情報DB_Name = DB_TBL_NAME
        End If
        Dim DB月単位情報_New As New cV4_請求_月単位情報("", 0)
        Dim DB提供票_月間_List As List(Of cV4_提供票_月間DB_データ) = Me.m請求計算情報.DB提供票_月間_リスト
        ' In actual mode the actual month record is used only when its PK is filled; otherwise the
        ' plan record is used for both saves.
        Dim DB月単位情報_Mine As cV4_請求_月単位情報 = Me.m請求計算情報.DB月単位情報_プラン
        If 予定または実績モード = en.プランまたは実績.実績 Then
            If "" <> Me.m請求計算情報.DB月単位情報_実績.PK_メイン Then
                DB月単位情報_Mine = Me.m請求計算情報.DB月単位情報_実績
            End If
        End If
        Dim strName As String = "T_予定管理_単位数管理"
        If 予定または実績モード = en.プランまたは実績.実績 Then
            strName = "T_実績管理_単位数管理"
        End If
        Dim DB単位数管理_List As List(Of cV4_単位数管理DB_データ) = Me.m請求計算情報.DB単位数管理プラン_リスト
        If 予定または実績モード = en.プランまたは実績.実績 Then
            DB単位数管理_List = Me.m請求計算情報.DB単位数管理実績_リスト
        End If

        '守れ！トリプルキー
        Dim oldKey As String = m_プラン.更新キー
        ' oldKey is taken before any write and later locates the stored row at the GetRs_Update by
        ' 更新キー. The asserts require the key, PK, user and month to be filled.
        _Assert(oldKey <> "", "プラン(実績)メイン<請求_月単位情報>の更新キーが空")
        _Assert(m_プラン.PK_メイン <> "", "プラン(実績)メイン<請求_月単位情報>のPKキーが空")
        _Assert(m_プラン.FK_利用者 <> "", "プラン(実績)メイン<請求_月単位情報>のFK_利用者キーが空")
        _Assert(m_プラン.対象年月 <> 0, "プラン(実績)メイン<請求_月単位情報>の対象年月が空")

        Dim saveDB As New List(Of cV4_提供票_月間DB_データ)
        Dim saveDB単位数管理 As New List(Of cV4_単位数管理DB_データ)

        Dim m_利用者_月単位情報 As String = String.Format("{0}_{1}_%", m_プラン.FK_利用者, m_プラン.対象年月)

        Try
            Dim ado As cAdo
            ado = m_AdoObj
            'もし更新日付が違っていたら
            strSQL = String.Format("[FK_メイン] = '{0}' And [サービスコード] <> ''", Replace(m_プラン.PK_メイン, "'", "''"))
            ado.GetRs_SelectAll("T_予定管理_提供票_月間", strSQL, "")
            Do While Not ado.EOF
                Dim wk As New cV4_提供票_月間DB_データ
                wk.LoadData_Ado(m_AdoObj)
                m_DB提供票_月間_施設_New_List.Add(wk)
                ado.MoveNext()
            Loop
            '月単位情報
            strSQL = String.Format("[PK_メイン] = '{0}'", Replace(m_プラン.PK_メイン, "'", "''"))
            ' If no row matches, DB月単位情報_New keeps the empty values from its ("", 0) construction.
            ' That emptiness is what trace更新キー_ tests during first confirmation.
            ado.GetRs_SelectAll(DB_TBL_NAME, strSQL, "")
            If Not ado.EOF Then
                DB月単位情報_New.LoadData_Ado(m_AdoObj)
            End If
            ado = Nothing
        Catch ex As Exception
            ' A read failure returns False before any lock is taken, so nothing needs releasing.
            MsgBox("保存処理(DB読込み)でエラー : " & ex.Message & vbCr & ex.StackTrace)
            Return False
        End Try

        '=================================================================================
        Dim pこぴーd提供票月間リスト As New List(Of cV4_提供票_月間DB_データ)
        Dim m_AdoCmd As cSqlString = Nothing
        Dim m_SqlWhere As cSqlString = Nothing
        Dim m_AdoObj_local As cAdo = Nothing

        ' A lock is taken only when no connection is held in mAdoObj. The Finally block tests the
        ' same condition, so a supplied connection is neither unlocked nor cancelled here.
        If mAdoObj Is Nothing Then
            m_AdoObj_local = mLock.LockDB(en.LOCK_TYPE.NORMAL)
        Else
            m_AdoObj_local = mAdoObj
        End If

        Try
            Dim isつまり初回確定のタイミングで作った月単位情報である = False
            m_AdoCmd = New cSqlString
            Dim is初回の確定なのか As Boolean = False
            With m_AdoObj_local
                ' The flag is read once and reset, so plan generation from actuals runs only on
                ' the save that follows the month expansion request.
                Dim b月によるスケジュール自動生成を行うのか As Boolean = Me.mIs月展開で実績から予定を生成する
                Me.mIs月展開で実績から予定を生成する = False
                If Is実績 Then
                    If b月によるスケジュール自動生成を行うのか Then
                        '暫定-1 7.0.107.5
                        For Each db4 As cV4_提供票_月間DB_データ In DB提供票_月間_List
                            ' Index 1..32 is copied from actual into plan for each row. Option
                            ' codes are copied as well, except the listed codes, which keep their
                            ' plan days.
                            For i As Integer = 1 To 32
                                Dim day As Integer = db4.Get実績_日付(i)
                                db4.Set予定_日付(i, day)
                                For Each srv As String In db4.Getオプション_サービスコード_リスト()
                                    If cV4_月間スケジュール51_福祉施設.Code療養食加算 = srv Then Continue For
                                    '緊急時施設療養費
                                    If cV4_月間スケジュール52_保健施設.Code緊急時治療管理１ = srv Then
                                        Continue For
                                    ElseIf cV4_月間スケジュール52_保健施設.Code緊急時治療管理２ = srv Then
                                        Continue For
                                    ElseIf 52 = db4.intサービス種類 AndAlso _
                                        cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅰ = srv Then
                                        Continue For
                                    ElseIf 52 = db4.intサービス種類 AndAlso _
                                        cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅱ = srv Then
                                        Continue For
                                    End If
                                    day = db4.Get日付(en.プランまたは実績.実績, i, srv)
                                    ' 外泊時費用 is always cleared in the generated plan, whatever the
                                    ' actual day value is.
                                    If cV4_月間スケジュール51_福祉施設.Code外泊時費用 = srv Then day = 0

                                    db4.Set日付(en.プランまたは実績.プラン, i, day, srv)
                                Next
                            Next
                        Next
                    End If
                End If
                '提供票_月間
                If Not cV4_提供票_月間DB_データ.Saveデータ_リスト(m_AdoObj_local, _
                                                    "T_予定管理_提供票_月間", Me.m請求計算情報, DB月単位情報_Mine, DB提供票_月間_List, saveDB) Then
                    Return False
                End If
                ' A count change means rows were dropped or added while saving. The in-memory list
                ' is replaced with saveDB and a redisplay is requested.
                If DB提供票_月間_List.Count <> saveDB.Count Then
                    mIsInvokeSaveData後の画面再表示あり = True
                    m請求計算情報.DB提供票_月間_リスト = saveDB
                End If
                '単位数管理()
                If Not cV4_単位数管理DB_データ.Saveデータ_リスト(m_AdoObj_local, strName, Me.m請求計算情報, DB月単位情報_Mine, DB単位数管理_List, saveDB単位数管理) Then
                    Return False
                End If

                If Is実績 Then
                    '月単位情報(実績状態を利用者_月単位情報へ反映)
                    If "" = m請求計算情報.DB月単位情報_プラン.FK_利用者 Then
                        'プランがない場合
                        Dim wk As New cV4_請求_月単位情報("", 0)
                        ' When actuals exist without a plan record, the actual record is cloned
                        ' into a new plan record. It is 確定 only when generated by month expansion
                        ' and 暫定 otherwise, and it gets a fresh update key.
                        wk.Clone(m請求計算情報.DB月単位情報_実績)

                        With wk
                            .状態 = "確定"
                            If Not b月によるスケジュール自動生成を行うのか Then .状態 = "暫定"
                            .更新キー = System.Guid.NewGuid.ToString()
                        End With

                        '古いデータを全て削除する
                        For Each ado As cAdo In New SelectAll("T_予定管理_月間個人予定_月単位", String.Format("[PK_メイン] = '{0}'", Replace(wk.PK_メイン, "'", "''")), "", m_AdoObj_local)
                            ' No plan row should exist with this PK. Any that does trips the
                            ' assertion and is then deleted, so the append below cannot duplicate
                            ' it.
                            _Assert(False, "予定の月単位情報が存在しないはずなのに、存在する？")
                            ado.Delete()
                            ado.Update()
                        Next
                        For Each ado As cAdo In New SelectAppend("T_予定管理_月間個人予定_月単位", m_AdoObj_local)
                            ado.Append()
                            ' The new plan row is written, and the same object becomes the
                            ' in-memory plan record.
                            wk.SaveData_Ado(ado)
                            '写す
                            Me.m請求計算情報.DB月単位情報_プラン = wk
                        Next

                        '単位数管理()
                        If b月によるスケジュール自動生成を行うのか Then
                            ' Actual unit-count rows are cloned with new update keys and saved
                            ' into the plan unit table. saveDB単位数管理 is passed again and receives
                            ' these results too.
                            Dim DB単位数管理_実績_NewList As New List(Of cV4_単位数管理DB_データ)
                            For Each db1 As cV4_単位数管理DB_データ In Me.m請求計算情報.DB単位数管理実績_リスト
                                Dim wk2 As New cV4_単位数管理DB_データ("", "", Date.MinValue, "", "")
                                wk2.Clone(db1)
                                wk2.更新キー = System.Guid.NewGuid.ToString()
                                DB単位数管理_実績_NewList.Add(wk2)
                            Next
                            If Not cV4_単位数管理DB_データ.Saveデータ_リスト(m_AdoObj_local, "T_予定管理_単位数管理", Me.m請求計算情報, DB月単位情報_Mine, DB単位数管理_実績_NewList, saveDB単位数管理) Then
                                Return False
                            End If
                        End If
                    End If
                End If

                If m_予定または実績モード = en.プランまたは実績.実績 Then
                    ' The three special-treatment lists are saved only in actual mode, each to the
                    ' table named by its own class.
                    Call cデータ_共通_特別療養費と特定治療.f_Saveデータ_リスト(Of cデータ_特別療養費)(Me.m請求計算情報, Me.m請求計算情報.DB特別療養費_リスト, cデータ_特別療養費._TBL名, m_AdoObj_local)
                    Call cデータ_共通_特別療養費と特定治療.f_Saveデータ_リスト(Of cデータ_特定治療)(Me.m請求計算情報, Me.m請求計算情報.DB特定治療_リスト, cデータ_特定治療._TBL名, m_AdoObj_local)
                    Call cデータ_共通_特別療養費と特定治療.f_Saveデータ_リスト(Of cデータ_所定疾患と緊急時_施設療養費)(Me.m請求計算情報, Me.m請求計算情報.DB所定疾患と緊急時_施設療養費_リスト, cデータ_所定疾患と緊急時_施設療養費._TBL名, m_AdoObj_local)
                End If

                ' Trial (試算) records and other records are kept apart. Example: if m_プラン.状態 is 試算
                ' the filter is [状態] = '試算', otherwise [状態] <> '試算'.
                Dim lan As String = "<> '試算'"
                If "試算" = m_プラン.状態 Then
                    lan = "= '試算'"
                End If
                Dim a対象年月 As String = "対象年月"
                Dim a状態 As String = "状態"
                .GetRs_Update(m_月単位情報DB_Name, String.Format("[FK_利用者] = '{0}' And [{1}] = '{2}' And [{3}] {4}", Replace(m請求計算情報.FK_利用者, "'", "''"), a対象年月, fc.d日付関係.西暦YM_Int(Me.m請求計算情報.請求年月_月初), a状態, lan))
                ' When a row is found, control jumps to the label with the flag True. The same
                ' jump is taken with the flag False when nothing is found and the code is not in
                ' plan mode, unless it is actual mode with a filled PK.
                Dim is脱包存在した = Not .EOF
                If Isプラン AndAlso .EOF Then
                Else
                    If Is実績 AndAlso .EOF AndAlso "" <> m_プラン.PK_メイン Then
                        'なにもしない
                    Else
                        GoTo L_is脱包存在した
                    End If
                End If

                ' The row is located by the key captured before saving and appended when absent,
                ' so m_プラン is written once even when no record matched the month query.
                m_AdoObj_local.GetRs_Update(m_月単位情報DB_Name, String.Format("[更新キー] = '{0}'", Replace(oldKey, "'", "''")))
                If m_AdoObj_local.EOF Then m_AdoObj_local.Append()
                m_プラン.SaveData_Ado(m_AdoObj_local)
                is脱包存在した = True

L_is脱包存在した:
                ' A combo item whose text contains なし and whose first 8 characters match the era
                ' year-month of the saved month is replaced with fresh row info from m_プラン. The
                ' combo is hidden during the swap.
                If is脱包存在した Then
                    '対象年月、状態、更新キー、PK_メイン ＷＨＥＲＥで検索かけて、最後のデータの状態を反映
                    With クライアントForm.cmb対象年月
                        For i As Integer = 0 To .Items.Count - 1
                            Dim cmB As cComboData = .Items(i)
                            If InStr(cmB.表示テキスト情報(0).表示テキスト, "なし") > 0 Then
                                If Mid(cmB.表示テキスト情報(0).表示テキスト, 1, 8) = d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(m_プラン.対象年月), False) Then
                                    'なし -> 編集中
                                    .Visible = False
                                    cmB = m_プラン.MakeCombo行情報()
                                    .Items(i) = cmB
                                    .Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End With
                    m_プラン.施設系指定_外泊日数 = 外泊日数

                    ' Saved on the recordset's current row: either the row found by the month
                    ' query or the one positioned by 更新キー.
                    m_プラン.SaveData_Ado(m_AdoObj_local)

                    If 予定または実績モード = en.プランまたは実績.プラン Then
                        '月単位情報(保存_SaveDB実行の後の処理)
                        If m_プランの確定方法 = en.プランの確定方法.確定_施設系の新規作成 Then
                            '退居訪問
                            Dim trace更新キー As String = DB月単位情報_New.更新キー, traceMDB月単位情報_ As String = DB月単位情報_New.PK_メイン, trace更新キー_ As Boolean = ("" = DB月単位情報_New.更新キー)
                            Dim trace短期生活_摘要理由 As String = DB月単位情報_New.短期生活_摘要理由
                            Dim trace短期老健_摘要理由 As String = DB月単位情報_New.短期老健_摘要理由
                            Dim trace福祉施設_摘要理由 As String = DB月単位情報_New.福祉施設_摘要理由
                            Dim trace保健施設_摘要理由 As String = DB月単位情報_New.保健施設_摘要理由
                            Dim trace短期医療院_摘要理由 As String = DB月単位情報_New.短期医療院_摘要理由
                            Dim trace介護医療院_摘要理由 As String = DB月単位情報_New.介護医療院_摘要理由
                            Dim traceTA退所前訪問指導加算_訪問日1 As DateTime = DB月単位情報_New.退所前訪問指導加算_訪問日1
                            Dim traceTA退所前訪問指導加算_訪問日2 As DateTime = DB月単位情報_New.退所前訪問指導加算_訪問日2
                            Dim traceTA退所後訪問指導加算_訪問日 As DateTime = DB月単位情報_New.退所後訪問指導加算_訪問日
                            Dim traceTA退所前後訪問相談援助加算_訪問日1 As DateTime = DB月単位情報_New.退所前後訪問相談援助加算_訪問日1
                            Dim traceTA退所前後訪問相談援助加算_訪問日2 As DateTime = DB月単位情報_New.退所前後訪問相談援助加算_訪問日2
                            Dim traceTA退所前後訪問相談援助加算_訪問日3 As DateTime = DB月単位情報_New.退所前後訪問相談援助加算_訪問日3
                            Dim traceTAターミナルケア加算_死亡日 As DateTime = DB月単位情報_New.ターミナルケア加算_死亡日

                            ' The actual record starts as a full copy of the plan. Key, state, PK
                            ' and the saved fields are then set according to whether an actual
                            ' record already existed.
                            DB月単位情報_New.Clone(m_プラン)   '見事継承( AplV2からの退居訪問に関する情報は何も無い)
                            'AplV2(00.00.999.0 => 00.00.999.1)
                            If mCashManager.m初期値情報.実績_初期値_請求対象外 Then
                                DB月単位情報_New.請求対象外フラグ = True
                            End If

                            ' A new actual record gets a fresh key and PK FK_利用者_対象年月_0, for
                            ' example user U1 and month 202404 give U1_202404_0. Its state is 暫定
                            ' only when the provisional default is on and the user is the
                            ' company's own.
                            If trace更新キー_ Then
                                With DB月単位情報_New
                                    .更新キー = System.Guid.NewGuid.ToString
                                    .状態 = IIf(mCashManager.m初期値情報.実績_初期値_暫定 AndAlso _
                                        m請求計算情報.保険証情報.Is自社の利用者, "暫定", "確定")
                                    .PK_メイン = m_プラン.FK_利用者 & "_" & m_プラン.対象年月 & "_" & "0"
                                End With
                            Else
                                ' An existing actual record keeps its key and PK, and gets back
                                ' the reasons and visit dates it had before the clone.
                                With DB月単位情報_New
                                    .更新キー = trace更新キー
                                    .状態 = IIf(mCashManager.m初期値情報.実績_初期値_暫定 AndAlso _
                                        m請求計算情報.保険証情報.Is自社の利用者, "暫定", "確定")
                                    .PK_メイン = traceMDB月単位情報_
                                    .短期生活_摘要理由 = trace短期生活_摘要理由
                                    .短期老健_摘要理由 = trace短期老健_摘要理由
                                    .福祉施設_摘要理由 = trace福祉施設_摘要理由
                                    .保健施設_摘要理由 = trace保健施設_摘要理由
                                    .短期医療院_摘要理由 = trace短期医療院_摘要理由
                                    .介護医療院_摘要理由 = trace介護医療院_摘要理由
                                    .退所前訪問指導加算_訪問日1 = traceTA退所前訪問指導加算_訪問日1
                                    .退所前訪問指導加算_訪問日2 = traceTA退所前訪問指導加算_訪問日2
                                    .退所後訪問指導加算_訪問日 = traceTA退所後訪問指導加算_訪問日
                                    .退所前後訪問相談援助加算_訪問日1 = traceTA退所前後訪問相談援助加算_訪問日1
                                    .退所前後訪問相談援助加算_訪問日2 = traceTA退所前後訪問相談援助加算_訪問日2
                                    .退所前後訪問相談援助加算_訪問日3 = traceTA退所前後訪問相談援助加算_訪問日3
                                    ' An existing actual record keeps its stored death date, whereas
                                    ' a newly made one keeps the plan's death date from Clone.
                                    .ターミナルケア加算_死亡日 = traceTAターミナルケア加算_死亡日
                                End With
                            End If

                            ' A new record has no key, so it is looked up with Is Null; when
                            ' nothing is found the row is appended.
                            If "" = trace更新キー Then
                                m_AdoObj_local.GetRs_Update(DB_TBL_NAME, "[更新キー] Is Null")
                            Else
                                m_AdoObj_local.GetRs_Update(DB_TBL_NAME, String.Format("[更新キー] = '{0}'", Replace(trace更新キー, "'", "''")))
                            End If
                            If m_AdoObj_local.EOF Then m_AdoObj_local.Append()
                            DB月単位情報_New.SaveData_Ado(m_AdoObj_local)

                            'SQLDLETE
                            m_AdoObj_local.ExecCmd(String.Format("Delete From [{0}] {1} [FK_メイン] = '{2}'", _
                                                                 "T_予定管理_提供票_月間", _
                                                                 mAdo.AdoMakeSqlWhere("", False), _
                                                                 Replace(DB月単位情報_New.PK_メイン, "'", "''")), False)

                            ' All actual service rows under the PK were deleted above. An Is Null
                            ' query then gives a recordset to append to, so the saved rows fully
                            ' replace the old ones.
                            m_AdoObj_local.GetRs_Update("T_予定管理_提供票_月間", "[更新キー] Is Null")
                            For Each db As cV4_提供票_月間DB_データ In saveDB
                                ' The plan's admission or short-stay reason is copied into the
                                ' actual side of each row.
                                db.set__対象_入所_短期系_適用理由(en.プランまたは実績.実績, db.get__対象_入所_短期系_適用理由(en.プランまたは実績.プラン))

                                ' With old-format room info, attached services are rebuilt from
                                ' the default code list for the service type plus a residence-cost
                                ' code chosen from the room kind.
                                If m利用者_プロパティ._Is部屋情報の内容は旧バージョン Then
                                    Dim day As Integer
                                    Dim tekiyou As String

                                    Dim arg0() As String = Split(mCashManager.m初期値情報.Get付帯サービス初期値_コードリスト(db.intサービス種類), vbCr)
                                    If db.Is短期系 OrElse fc.特養版_サービス種類 = db.intサービス種類 OrElse
                                            52 = db.intサービス種類 OrElse
                                            "55" = db.strサービス種類 Then
                                        ' Room kind 1 adds 個室, 2 adds 多床室, 3 adds ユニット型個室 and 4
                                        ' adds ユニット型準個室; any other value adds no residence code.
                                        If 1 = ToInt(db.Get加減算M_短期系_居住の種類, False) Then
                                            ReDim Preserve arg0(UBound(arg0) + 1)
                                            arg0(UBound(arg0)) = db.Add付帯サービス_居住費(en.居住の種類.個室)
                                        ElseIf 2 = ToInt(db.Get加減算M_短期系_居住の種類, False) Then
                                            ReDim Preserve arg0(UBound(arg0) + 1)
                                            arg0(UBound(arg0)) = db.Add付帯サービス_居住費(en.居住の種類.多床室)
                                        ElseIf 3 = ToInt(db.Get加減算M_短期系_居住の種類, False) Then
                                            ReDim Preserve arg0(UBound(arg0) + 1)
                                            arg0(UBound(arg0)) = db.Add付帯サービス_居住費(en.居住の種類.ユニット型個室)
                                        ElseIf 4 = ToInt(db.Get加減算M_短期系_居住の種類, False) Then
                                            ReDim Preserve arg0(UBound(arg0) + 1)
                                            arg0(UBound(arg0)) = db.Add付帯サービス_居住費(en.居住の種類.ユニット型準個室)
                                        End If
                                    End If

                                    If False Then
                                        For Each tekiyou In arg0
                                            '短期過去の短期居住の種類(多床室)が計算料金に含まれていないため、
                                            db.Add付帯サービス(tekiyou)
                                        Next
                                        For Each st As String In db.Get付帯_サービスコード_リスト(False)
                                            Dim keyData As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(st)
                                            If "" = keyData.課金コード Then Continue For
                                            If Not keyData(db.strサービス種類) Then Continue For

                                            Dim isFound As Boolean = False
                                            For Each tekiyou In arg0
                                                If tekiyou = st Then
                                                    isFound = True
                                                    Exit For
                                                End If
                                            Next
                                            If Not isFound Then
                                                ReDim Preserve arg0(UBound(arg0) + 1)
                                                arg0(UBound(arg0)) = st
                                            End If
                                        Next
                                    End If

                                    ' Attached services are cleared before being re-added from
                                    ' arg0, so codes not in the rebuilt list are dropped.
                                    db.Clear付帯サービス()
                                    For Each tekiyou In arg0
                                        db.Add付帯サービス(tekiyou)
                                    Next

                                    ' For each day 1..32, the actual side gets the plan values of
                                    ' the main service and options. Each attached service gets the
                                    ' main row's plan day.
                                    For day = 1 To 32
                                        db.Set実績_日付(day, db.Get予定_日付(day))
                                        For Each ky As String In db.Getオプション_サービスコード_リスト
                                            db.Set日付(en.プランまたは実績.実績, day, db.Get日付(en.プランまたは実績.プラン, day, ky), ky)
                                        Next

                                        For Each tekiyou In arg0
                                            db.Set日付_付帯サービス(en.プランまたは実績.実績, day, db.Get予定_日付(day), tekiyou)
                                        Next

                                    Next

                                Else
                                    ' Here the main service and option days are copied. Attached
                                    ' services are restored from the room-info list through a
                                    ' backup and restore pair instead.
                                    For day As Integer = 1 To 32
                                        db.Set実績_日付(day, db.Get予定_日付(day))
                                        For Each ky As String In db.Getオプション_サービスコード_リスト
                                            db.Set日付(en.プランまたは実績.実績, day, db.Get日付(en.プランまたは実績.プラン, day, ky), ky)
                                        Next
                                    Next
                                    Me.m利用者_プロパティ.s_Backup付帯サービス情報(Me.m利用者_プロパティ.DB提供票_部屋情報のみ反映_リスト)
                                    Me.m利用者_プロパティ.s_Restore付帯サービス情報(Me.m請求計算情報.DB提供票_月間_リスト)
                                End If
                                ' After SaveData_Ado, 更新キー and FK_メイン are overwritten, so each
                                ' copied row gets a new key and belongs to the actual record's PK.
                                m_AdoObj_local.Append()
                                db.SaveData_Ado(m_AdoObj_local)
                                With m_AdoObj_local
                                    Dim args0 As String = System.Guid.NewGuid.ToString
                                    .SetString("更新キー", args0)
                                    .SetString("FK_メイン", DB月単位情報_New.PK_メイン)
                                End With
                                m_AdoObj_local.Update()
                            Next

                            '施設系毎に
                            If fc.Is生活介護_ワイド版 OrElse _
                                fc.Is老健版 OrElse _
                                fc.Is特養版 OrElse _
                                fc.Is介護医療院版 OrElse _
                                0 Then
                                ' The residence-service data built from room info is kept for the
                                ' expansion save that follows in this same call.
                                m月展開用_居住サービスデータ_リスト = Me.m利用者_プロパティ.f_Make居住サービス_部屋情報から()
                            End If

                            'SQLDLETE
                            m_AdoObj_local.ExecCmd(String.Format("Delete From [{0}] {1} [FK_メイン] = '{2}'", _
                                                                  "T_実績管理_単位数管理", _
                                                                  mAdo.AdoMakeSqlWhere("", False), _
                                                                  Replace(DB月単位情報_New.PK_メイン, "'", "''")), False)
                            ' Actual unit counts are replaced the same way, by delete then append.
                            ' Rows that are not valid are skipped.
                            m_AdoObj_local.GetRs_Update("T_実績管理_単位数管理", "[更新キー] Is Null")
                            For Each db As cV4_単位数管理DB_データ In saveDB単位数管理
                                If Not db.Is有効なデータ Then
                                    Continue For
                                End If
                                m_AdoObj_local.Append()
                                db.SaveData_Ado(m_AdoObj_local)
                                With m_AdoObj_local
                                    Dim args0 As String = System.Guid.NewGuid.ToString
                                    .SetString("更新キー", args0)
                                    .SetString("FK_メイン", DB月単位情報_New.PK_メイン)
                                End With
                                m_AdoObj_local.Update()
                            Next

                        Else
                            If m_プランの確定方法 = en.プランの確定方法.保存_施設系の会計 Then
                            End If
                        End If
                    End If

                    ' Residence expansion is saved on every actual save and on a first facility
                    ' confirmation in plan mode.
                    If Is実績 OrElse m_プランの確定方法 = en.プランの確定方法.確定_施設系の新規作成 Then
                        If fc.Is生活介護_ワイド版 OrElse _
                            fc.Is老健版 OrElse _
                            fc.Is特養版 OrElse _
                            fc.Is介護医療院版 OrElse _
                            0 Then
                            Dim f居住サービス_展開処理を行っているのか As Boolean = False
                            ' The pending list is saved only when it is non-empty and its first
                            ' item matches the current user and billing month. This stops data
                            ' prepared for another user or month from being written.
                            If Not Me.m月展開用_居住サービスデータ_リスト Is Nothing AndAlso _
                                0 < Me.m月展開用_居住サービスデータ_リスト.Count AndAlso _
                                Me.m月展開用_居住サービスデータ_リスト(0).FK_利用者 = Me.m請求計算情報.FK_利用者 AndAlso _
                                Me.m月展開用_居住サービスデータ_リスト(0).対象年月 = fc.d日付関係.西暦YM_Int(Me.m請求計算情報.請求年月_月初) Then
                                f居住サービス_展開処理を行っているのか = True
                            End If

                            If f居住サービス_展開処理を行っているのか Then
                                ' On success the already-expanded list is rebuilt from room info
                                ' and the pending list is cleared. On failure the pending list is
                                ' left as it was.
                                If d実績の一括月展開.f_Save月展開用_居住サービスデータ( _
                                        m_AdoObj_local, Me.m月展開用_居住サービスデータ_リスト) Then
                                    '保存した
                                    '今までの情報と統合する
                                    Me.m利用者_プロパティ.DB居住サービス_既存の展開済みデータ_リスト = Me.m利用者_プロパティ.f_Make居住サービス_部屋情報から()
                                    Me.m月展開用_居住サービスデータ_リスト.Clear()
                                End If
                            End If
                        End If     'Is生活介護_ワイド版,_Is老健版,_Is特養版,_Is介護医療院版
                    End If
                End If

                ' Reached only when every earlier step succeeded. The first user master row gets
                ' 4.死亡 and the exit date. Then the latest open admission record, with a null 退所日
                ' and ordered by 入所日 descending, is found by its update key and closed with the
                ' death date.
                If isEvent設定の必要有り Then
                    '成功した時に限り設定
                    For Each ado As cAdo In New SelectUpdate("M_利用者_個人", String.Format("[PK_利用者] = '{0}'", Replace(Me.mSelected利用者Key, "'", "''")), m_AdoObj_local)
                        ado.SetString("退所後の状況", "4.死亡")
                        ado.SetDate("施設退所_年月日", m_death)
                        ado.Update()
                        Exit For
                    Next
                    Dim key As String = ""
                    For Each ado As cAdo In New SelectAll(cデータ_入退所情報._TBL名, String.Format("[FK_利用者] = '{0}' And [退所日] Is Null", Replace(Me.mSelected利用者Key, "'", "''")), "[入所日] desc", m_AdoObj_local)
                        key = ado.GetString("更新キー")
                        Exit For
                    Next
                    If "" <> key Then
                        For Each ado As cAdo In New SelectUpdate(cデータ_入退所情報._TBL名, mV4_Ado.SQL_検索_更新キー(key, False), m_AdoObj_local)
                            ado.SetString("退所後の状況", "4.死亡")
                            ado.SetDate("退所日", m_death)
                            ado.Update()
                        Next
                    End If

                End If
                ' The return value decides whether the screen must be redrawn because actual data
                ' was cleared.
                mIs実績クリアによる画面再表示 = s_delete条件付き実績データ(m_AdoObj_local, isBackup無)
                mCashManager.Update管理情報_利用者基本(m_AdoObj_local, Me.mSelected利用者Key)
                ' The server's current time is stored as the check time for detecting later
                ' updates by others.
                .GetRs("Select GetDate() As SysDate")
                m請求計算情報.DB読み込み更新チェック用時間 = .GetDate("SysDate")

            End With

            ' Set only after every step has run; an exception leaves it False, so Finally cancels
            ' the lock instead of unlocking.
            isSaveOK = True
        Catch ex As Exception
            '接続は維持する
            PropLog.ErrCatchMsg = "保存処理でエラー : " & ex.Message & vbCr & ex.StackTrace
        Finally
            ' With an own lock, success unlocks, clears the new-schedule flags on both month
            ' records and logs the user, month and confirm method. Failure cancels the lock and
            ' logs the table, PK and user.
            If mAdoObj Is Nothing Then
                If isSaveOK Then
                    mLock.UnLockDB(m_AdoObj_local, "", Date.MinValue)
                    Me.m請求計算情報.DB月単位情報_プラン.Is新規スケジュール = False
                    Me.m請求計算情報.DB月単位情報_実績.Is新規スケジュール = False

                    Dim strBasic As String = f_makeロギング詳細情報()
                    PropLog.PutLog("I", Run.MinorNo.ToString & " 保存", " 成功(" & m_プランの確定方法.ToString & "):" & _
                                   Me.m請求計算情報.氏名 & " " & d日付関係.和暦YM(Me.m請求計算情報.請求年月_月初, False) & "分" & _
                                   strBasic & " <" & PropRes.LoginUserName & " " & fc.nネットワーク関係.コンピュータ名 & ">", "")
                Else
                    mLock.CancelLockDB(m_AdoObj_local)
                    PropLog.ExceptionLog("プラン情報_スケジュール.InvokedSaveData()： " & m_月単位情報DB_Name & "=" & m_プラン.PK_メイン & ", FK_利用者=" & m_プラン.FK_利用者)
                End If
            End If
        End Try
        ' False covers early returns, a caught exception and a failed save step. Its message is
        ' left in PropLog and not shown here.
        Return isSaveOK
    End Function

End Class
