' Drives a results-list screen. It builds its Windows Forms client form on first access, wires
' that form's buttons to the handlers here and keeps references to its filter controls for the
' base class's overriding properties. The print buttons set m印刷タイプ and then open a shared
' user-list dialog; 利用者一覧リスト付き_ダイアログ_Closed reads that value to choose which print data to build
' and preview. The certificate path runs in a fixed order: it collects users into m計算対象利用者リスト,
' exec請求JOB_計算処理 fills m国保連データ_リスト, and the per-form counts from that list decide whether a CSV is
' written and an external viewer is launched.
Option Explicit On
Imports FCLib

Imports System.Collections.Generic

Imports ClosedXML.Excel

Partial Public Class cV4_施設実績管理_一覧
    Inherits c一覧表示_基本クラス

#Region "クラス変数"

    ''' <summary>
    ''' Set by make利用者リスト to the year-month integer of the date it is given, and used as the month
    ''' condition of its SQL query.
    ''' </summary>
    Private m対象年月YYYYMM_Int As Integer


    ''' <summary>
    ''' Rebuilt by each make利用者リスト call with user keys in kana order. The CSV handler passes it on
    ''' to the export.
    ''' </summary>
    Private m対象年月_対象利用者_リスト As List(Of String)
    Private m対象年月_CSV出力ファイル As String

    'Job定義によるプロパティ
    Private mログ_月展開情報 As cログ_月展開スケジュール

    ''' <summary>
    ''' 請求計算に使用するJOB定義
    ''' </summary>
    ''' <remarks></remarks>
    Private m請求計算Job As cデータ_請求手順定義

    ''' <summary>
    ''' 請求処理に渡す利用者リスト
    ''' </summary>
    ''' <remarks></remarks>
    Private m計算対象利用者リスト As List(Of cデータ_請求手順_利用者別)

    ''' <summary>
    ''' 請求プロセスにて計算された利用者一覧
    ''' </summary>
    ''' <remarks></remarks>
    Private m請求計算結果_利用者リスト As List(Of c請求_利用者情報)

    ''' <summary>
    ''' Reset to a new empty list at the start of each exec請求JOB_計算処理 call, then filled by
    ''' Calc請求計算_V4.
    ''' </summary>
    Private m請求計算結果_利用者リスト_V4 As List(Of cV4_請求_利用者情報)

    ''' <summary>
    ''' 請求計算でエラーが発生した利用者一覧
    ''' </summary>
    ''' <remarks></remarks>
    Private m請求計算エラー_利用者リスト As List(Of cデータ_請求手順_利用者別)

    ''' <summary>
    ''' Reset to empty at the start of each calculation, so the totals in the certificate handler
    ''' count only the latest run.
    ''' </summary>
    Private m国保連データ_リスト As List(Of cデータ_請求_国保連)

#End Region

#Region "ボタン制御"

    ''' <summary>
    ''' サービス利用票確定印刷
    ''' </summary>
    ''' <remarks></remarks>
    Private mクライアントForm As System.Windows.Forms.Form = Nothing
    Private mBtn利用提供票確定_印刷 As Button = Nothing

    Private mBtnサービス提供証明書_印刷 As Button = Nothing

    ''' <summary>
    ''' 在所者集計ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Private mBtn在所者集計ボタン As Button = Nothing

#End Region

#Region "一覧制御"
    ''' <summary>
    ''' Holds the same control as m画面_SelectList and is assigned in the クライアントForm getter. The
    ''' constructor subscribes to its events, so the form must be created before that point.
    ''' </summary>
    Private mLst利用者一覧 As My一覧SelectList = Nothing
    Private mSave内部キー As String = ""

    Private RiyosyaList() As cCashRiyosya

#End Region

#Region "url一覧制御"

#End Region

#Region "Dlg制御"

    ''' <summary>
    ''' These fields are filled once, in the クライアントForm getter, and are returned by the overriding
    ''' 画面_ properties. Until the form exists they are Nothing.
    ''' </summary>
    Private m画面_SelectList As My一覧SelectList
    Private m画面_担当者combo As System.Windows.Forms.ComboBox
    Private m画面_受付年月combo As System.Windows.Forms.ComboBox
    Private m画面_事業所情報combo As System.Windows.Forms.ComboBox
    Private m画面_よみSelect As MySelectYomi
    Private m画面_無効Check As System.Windows.Forms.CheckBox
    Private m画面_居宅ボタン As MyButton
    Private m画面_予防ボタン As MyButton
    Private m画面_lbl表示件数 As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigned only in service-provision mode. The 画面_支援事業者combo property reads the combo from the
    ''' form directly instead of using this field.
    ''' </summary>
    Private m画面_支援事業者combo As System.Windows.Forms.ComboBox
#End Region

    ''' <summary>
    ''' Set by a print handler just before the shared dialog opens. 利用者一覧リスト付き_ダイアログ_Closed branches
    ''' on the exact string, so the values set here must match the Case labels there.
    ''' </summary>
    Private m印刷タイプ As String = ""
    ''' <summary>
    ''' Saved by exec実績一覧表印刷 before the selection is cleared, and written back to Selected利用者Key
    ''' when the 実績一覧 dialog closes.
    ''' </summary>
    Private mold_selected利用者Key As String

    Private mOld_Option基準年月 As Date

#Region "一覧表示用のデータ保持領域"
    Private m一覧表示_データリスト As List(Of c一覧表示_データクラス)
    ''' <summary>
    ''' キーにはデータベース内部キー（PK_Key)をセットする
    ''' </summary>
    ''' <remarks></remarks>
    Private m一覧_補助情報リスト As Dictionary(Of String, c一覧_補助情報)
#End Region

#Region "実績の一括入力"

    ''' <summary>
    ''' The empty branches mean the user is allowed. Admin rights or the monthly personal-results
    ''' right pass at once. Failing those, the 実績更新 right passes. Failing that as well, either the
    ''' 付帯サービス right or the 加減算 right still passes; otherwise the user gets a message and the
    ''' handler ends.
    ''' </summary>
    Private Sub クライアントForm_btn実績一括月展開Click(sender As Object, e As EventArgs)
        If RunNew_タブボタン_タブシート.IsAdmin権限() OrElse _
            PropRes.IsUser権限_月間個人実績更新機能 Then
            '
        ElseIf PropRes.IsUser権限_実績更新 = False Then

            '事業所付帯サービスの更新権限がないログインユーザーは、ボタンを押せないようにする

            If PropRes.IsUser権限_付帯サービス更新機能 = True _
            OrElse PropRes.IsUser権限_加減算設定 = True Then
                '
            Else
                GoTo NGEND_ERROR
            End If
        End If
        GoTo NEXT_PROCESS

NGEND_ERROR:
        MsgBox("このログインユーザーでは、実績一括月展開の更新権限がありません。")
        Exit Sub

NEXT_PROCESS:

        Dim cDlg展開 As New d実績の一括月展開
        With cDlg展開
            ' The dialog receives the shared reference date in year-month integer form.
            .対象年月YYYYMM_Int = fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected実績一覧用_基準年月日)
        End With
        If cDlg展開.ShowDialog(Me.クライアントForm) = System.Windows.Forms.DialogResult.OK Then
            ' The data is reloaded first and the on-screen list is rebuilt from it second. Only an
            ' OK result from the dialog triggers either step.
            Call 一覧表示データ_読み直し()

            Reload画面上のリスト(True)
        End If

    End Sub

#End Region

#Region "実績一覧のＣＳＶ出力"
    Private Sub クライアントForm_btn実績一覧CSV出力Click(sender As Object, e As EventArgs)
        Using cDlg As New dlg実績_一括CSV出力
            cDlg.対象年月YYYYMMDD = mFirstCare_共通情報.Selected実績一覧用_基準年月日
            ' Only Cancel stops here; any other dialog result goes on to the export.
            If cDlg.ShowDialog(Me.クライアントForm) = System.Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            If True Then

                ' The user list is rebuilt from the database for the current reference month on
                ' each click, not taken from the visible list.
                m対象年月_対象利用者_リスト = make利用者リスト(mFirstCare_共通情報.Selected実績一覧用_基準年月日)

                ' The SaveFileDialog is taken from the form cast to fケア実績_利用者別_一覧, which is the
                ' type the クライアントForm getter creates.
                d実績の一括月展開.f_Save実績一覧表CSV出力(CType(Me.クライアントForm, fケア実績_利用者別_一覧).SaveFileDialog1, _
                    fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected実績一覧用_基準年月日), m対象年月_対象利用者_リスト, False, Integer.MinValue)

            End If
        End Using

    End Sub

#End Region

#Region "ボタンイベント"

    Private Sub クライアントForm_提供票確定_別表など_印刷Click(sender As Object, e As EventArgs)
        ' Clears any earlier print data before the dialog opens, so the Closed handler starts from
        ' an empty set.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

        m印刷タイプ = "提供票(確定)や別表など"
        Run.Show利用者一覧リスト付き_ダイアログ(New c印刷ダイアログ_一括_提供票や別表など, True, False)

    End Sub

    ''' <summary>
    ''' Reads every monthly results row for the month. It skips rows flagged as excluded from
    ''' billing, keys the cache returns with an empty PK_Key, and users that are not valid. It then
    ''' sorts the rest by kana and returns their keys. The member field is overwritten, and the
    ''' returned list is that same instance.
    ''' </summary>
    Private Function make利用者リスト(ByVal i対象年月_1日 As Date) As List(Of String)
        m対象年月_対象利用者_リスト = New List(Of String)

        m対象年月YYYYMM_Int = fc.d日付関係.西暦YM_Int(i対象年月_1日)

        Dim t表示用_利用者リスト As New List(Of cCashRiyosya)

        Dim s As cAdo = fc.AdoObj_Seq

        'ここでは、すべてソートをかけずに、配列にコピーするのみとする

        Dim cr As cCashRiyosya
        Dim riyosya_key As String

        Dim cSEL As New SelectAll("T_実績管理_月間個人実績_月単位", mV4_Ado.SQL_検索_対象年月(m対象年月YYYYMM_Int, False), "", s)

        For Each cAdo As cAdo In cSEL

            riyosya_key = cAdo.GetString("[FK_利用者]")
            ' The exclusion flag is checked before the cache lookup, so an excluded row never
            ' reaches the cache.
            If cAdo.GetBoolean("請求対象外フラグ") = True Then Continue For

            cr = mCashManager.Get利用者情報(riyosya_key)
            ' An empty PK_Key from the cache is treated as an unknown user and skipped.
            If "" = cr.PK_Key Then
                Continue For
            End If

            If (cr.IsYuko) = False Then

                System.Diagnostics.Debug.Print("無効の利用者のため、スキップ - " & cr.simei & "(" & cr.PK_Key & ")")
                Continue For
            End If

            t表示用_利用者リスト.Add(cr)

        Next


        '▲▲ここでの並び順は、全利用者画面（Form_caf.vb）の並び順と同じに保つこと▲▲
        ' ★並び順は、かな名漢字順=読み，利用者ID順
        t表示用_利用者リスト.Sort(New cCashComparer(Of cCashRiyosya)(en.ソート順.カナ順))

        ' Only the keys are kept, in sorted order, for the CSV export.
        For Each r利用者 As cCashRiyosya In t表示用_利用者リスト
            m対象年月_対象利用者_リスト.Add(r利用者.PK_Key)
        Next
        Return m対象年月_対象利用者_リスト
    End Function

    ''' <summary>
    ''' Builds the certificate target list from this month's plan rows. Invalid users and
    ''' insurance-external schedules are left out, and a user with several rows appears once. The
    ''' user confirms the list in a dialog, the billing calculation runs, and only when it yields at
    ''' least one form entry and the user agrees is a CSV written and the viewer started.
    ''' </summary>
    Private Sub クライアントForm_btnサービス提供証明書印刷Click(sender As Object, e As EventArgs)

        Dim iDate As Date = 画面_基準年月

        m計算対象利用者リスト = New List(Of cデータ_請求手順_利用者別)

        Dim is追加要 As Boolean

        'cAdoの列挙
        Dim ci As New SelectAll("T_予定管理_提供票_月間", String.Format("{0} ='{1}'", "[対象年月]", fc.d日付関係.西暦YM_Int(iDate)), "", fc.AdoObj_Seq)
        For Each a As cAdo In ci

            Dim j_利用提供票_月間 As New cV4_提供票_月間DB_データ
            j_利用提供票_月間.LoadData_Ado(a)

            If mCashManager.Get利用者情報(j_利用提供票_月間.FK_利用者).IsYuko = False Then
                '無効利用者は計上しない
                Continue For
            End If


            If j_利用提供票_月間.Is保険外_スケジュール = True Then
                Continue For
            End If

            ' is追加要 becomes True when the user is already in the list. Only False leads to a new
            ' entry, so duplicates are removed by this linear search.
            is追加要 = False
            For Each ijiyosyaza In m計算対象利用者リスト
                With ijiyosyaza
                    If .FK_利用者 = j_利用提供票_月間.FK_利用者 Then
                        is追加要 = True
                        Exit For
                    End If
                End With
            Next

            If is追加要 = False Then
                Dim ijiyosya As New cデータ_請求手順_利用者別
                With ijiyosya
                    .FK_利用者 = j_利用提供票_月間.FK_利用者

                    Dim cr As cCashRiyosya = mCashManager.Get利用者情報(.FK_利用者)
                    ' Uses the insurance card valid on the first of the target month to fill the
                    ' insurer number, insured number and care level.
                    Dim h保険証 As cCashHokensyo = cr.GetHokensyoInf(iDate, False, "")

                    .氏名 = cr.simei
                    .氏名_フリガナ = cr.simeiKana

                    .保険者番号 = h保険証.HokensyaNo
                    .被保険者番号 = h保険証.HihoNo
                    .要介護度 = h保険証.Yokaigodo

                    .請求区分_様式２_区分 = True

                End With

                m計算対象利用者リスト.Add(ijiyosya)
            End If
        Next

        Dim r計算対象利用者 = m計算対象利用者リスト.ToArray
        ' With an empty list this declares a zero-length array, and the sort and copy below do
        ' nothing.
        Dim s_KEYLIST(r計算対象利用者.Length - 1) As String
        Dim i As Integer
        For i = 0 To s_KEYLIST.Length - 1
            s_KEYLIST(i) = r計算対象利用者(i).氏名_フリガナ
        Next
        ' Sorts the kana keys and reorders the user array in parallel. For example, keys サトウ and
        ' アベ put the アベ entry first. Array.Sort is not stable, so users with equal kana may come
        ' out in either order.
        Array.Sort(s_KEYLIST, r計算対象利用者)
        m計算対象利用者リスト = New List(Of cデータ_請求手順_利用者別)(r計算対象利用者)

        ' Cancel here ends the handler before any calculation runs or any temp files are deleted.
        Using dlg As New dlgサービス提供証明書印刷()
            With dlg

                .請求対象_利用者リスト = m計算対象利用者リスト
                .請求対象年月1日 = iDate

                If .ShowDialog(クライアントForm) = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
            End With
        End Using

        ' A new job with only the target month set replaces the previous one on each click.
        m請求計算Job = New cデータ_請求手順定義
        With m請求計算Job
            .対象年月 = fc.d日付関係.西暦YM_Int(iDate)
        End With

        ' A False result ends the process here. isum below depends only on what the calculation
        ' added to m国保連データ_リスト, which is reset to empty at the start of exec請求JOB_計算処理.
        If exec請求JOB_計算処理() = False Then
            Exit Sub
        End If

        ' Adds the entry counts of the seven form lists on every 国保連 item. For example, one item
        ' with 2 entries in 様式第二 and 1 in 様式第六 gives isum = 3.
        Dim isum As Integer = 0
        For Each ikokuhoren In m国保連データ_リスト
            With ikokuhoren
                isum = isum + .V4_様式第二_リスト.Count + .V4_様式第三_リスト.Count + .V4_様式第四_リスト.Count + .V4_様式第六_リスト.Count + .V4_様式第六_短期_リスト.Count + .V4_様式第八_リスト.Count + .V4_様式第九_リスト.Count
            End With
        Next


        If isum = 0 Then
            MsgBox("請求計算結果は、０名でした")
            Exit Sub
        End If

        ' The error count is the number of entries the calculation put in the error list. A No
        ' answer stops before the CSV is written.
        If MsgBoxResult.No = MsgBox("請求計算が終了しました。 (延べ人数：" & isum & " 名、エラー人数：" & m請求計算エラー_利用者リスト.Count & " 名)" & vbCr & vbCr & _
                                            "サービス提供証明書を印刷しますか？", MsgBoxStyle.YesNo) Then

            Exit Sub
        End If

        ' The viewer is started only when the CSV write returns True.
        If c画面_国保連or包括.Write請求CSV(c画面_国保連or包括.en請求計算方法.サービス提供証明書, m国保連データ_リスト) Then


            ' The leading space separates these switches from the exe path they are appended to.
            Dim param As String = " -証明様式３ -証明様式４ -証明様式６ -証明様式８ -証明様式９"

            If fc_.Is体験版モード Then
                param = param & " -体験版"
            End If

            ' Starts 請求viewer.exe from the same folder as the running executable, with the
            ' switches appended to the command line.
            fc.aシステム関係.プログラムの起動(fc.aシステム関係.実行時のEXEパス() & "\請求viewer.exe" & param, True, AppWinStyle.NormalFocus)

        End If

    End Sub


    ''' <summary>
    ''' JOBの定義に従って、請求計算を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Function exec請求JOB_計算処理() As Boolean
        ' Returns True only after the calculation and the error display finish without an early
        ' exit or outer exception. Each Exit Function before that leaves 戻り値 False. The Finally
        ' block closes the progress dialog and re-enables the form on every path.
        Dim 戻り値 As Boolean = False

        m請求計算結果_利用者リスト = New List(Of c請求_利用者情報)
        m請求計算結果_利用者リスト_V4 = New List(Of cV4_請求_利用者情報)
        m請求計算エラー_利用者リスト = New List(Of cデータ_請求手順_利用者別)

        m国保連データ_リスト = New List(Of cデータ_請求_国保連)


        Dim cJOB As d請求計算_進行状況 = Nothing
        Try

            Me.クライアントForm.Enabled = False
            Me.クライアントForm.Cursor = System.Windows.Forms.Cursors.WaitCursor


            ' For each entry from フォルダ名の全取得 under 請求temp, its files are deleted first and the
            ' folder itself second. If any single delete fails, the function ends with False
            ' before the calculation starts.
            If fc.fファイル関係.Isフォルダが存在(fc.aシステム関係.実行時のEXEパス() & "\請求temp") Then

                Dim フォルダリスト() As String = fc.fファイル関係.フォルダ名の全取得(fc.aシステム関係.実行時のEXEパス() & "\請求temp", "*.*")
                Dim フォルダ As String
                Dim ファイルリスト() As String

                For Each フォルダ In フォルダリスト
                    If "" = フォルダ Then Continue For


                    ファイルリスト = fc.fファイル関係.ファイル名の全取得(フォルダ, "*.*")

                    Dim tファイル As String
                    For Each tファイル In ファイルリスト
                        If "" = tファイル Then Continue For

                        If fc.fファイル関係.ファイルを削除(tファイル) = False Then
                            ' Exiting from inside the Try still runs the Finally block, so the
                            ' form is not left disabled.
                            Exit Function
                        End If
                    Next

                    If fc.fファイル関係.フォルダを削除(フォルダ) = False Then
                        Exit Function
                    End If

                Next

            End If


            cJOB = New d請求計算_進行状況
            cJOB.Show()


            ' The flag is raised only around the calculation call. An exception inside it is
            ' caught and shown here, so execution still reaches the forced-stop check and the
            ' error loop with whatever was collected, and can still return True.
            PropRes.IsDlgサービス提供証明書_印刷中 = True
            Try
                c画面_国保連or包括.Calc請求計算_V4(c画面_国保連or包括.en請求計算方法.サービス提供証明書, m請求計算Job, m請求計算結果_利用者リスト_V4, m請求計算エラー_利用者リスト _
                              , m国保連データ_リスト, cJOB, m計算対象利用者リスト)
            Catch ex As Exception
                MsgBox("サービス提供証明書印刷でエラーが発生 - " & ex.Message)
            End Try
            PropRes.IsDlgサービス提供証明書_印刷中 = False

            ' A run stopped from the progress dialog returns False, so the caller skips the totals
            ' and printing.
            If cJOB.Is強制終了 Then
                '強制終了されている場合は、請求OUTPUT処理を終了
                Exit Function
            End If

            Dim 利用者別 As cデータ_請求手順_利用者別
            For Each 利用者別 In m請求計算エラー_利用者リスト
                With 利用者別

                    ' Entries whose cause is エラー_なし are passed over without a prompt.
                    If .エラー要因 <> en.請求_利用者JOB_定義.エラー_なし Then

                        If MsgBox("請求計算において、" & .氏名 & " さんのエラーが発見されました。詳細を表示しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                            If .ErrMsg <> "" Then

                                MsgBox(.氏名 & " さん エラー内容：" & .ErrMsg, MsgBoxStyle.OkOnly)

                            ElseIf 0 < .ErrMsg_リスト.Count Then

                                Dim msg表示 As String = .氏名 & " さん "

                                ' Shows at most five messages, indices 0 to 4. With 7 messages it
                                ' shows indices 0 to 4 and then adds "他 2 件". With 3 messages it
                                ' shows 0 to 2 and adds nothing.
                                For i As Integer = 0 To System.Math.Min(4, .ErrMsg_リスト.Count - 1)

                                    msg表示 = msg表示 & vbCr

                                    ' Every underscore in the enum name becomes "：【" and a closing
                                    ' "】" follows. For example, a name A_B becomes "A：【B】" ahead
                                    ' of the message.
                                    msg表示 = msg表示 & Replace(.エラー要因.ToString, "_", "：【", , , CompareMethod.Binary) & "】" & .ErrMsg_リスト(i)

                                Next
                                If 5 < .ErrMsg_リスト.Count Then
                                    msg表示 += vbCr & "　　　他 " & .ErrMsg_リスト.Count - 5 & " 件"
                                End If
                                MsgBox(msg表示, MsgBoxStyle.OkOnly)

                            End If

                        End If

                        ' Holding Shift while a prompt is answered skips the prompts for the
                        ' remaining users.
                        If My.Computer.Keyboard.ShiftKeyDown Then
                            Exit For
                        End If

                    End If

                End With
            Next

            戻り値 = True

        Catch ex As Exception
            ' Any exception outside the inner calculation Try lands here and the function returns
            ' False.
            MsgBox("請求計算でエラーが発生しました。 - " & ex.Message & vbCr & ex.StackTrace)
        Finally
            If cJOB IsNot Nothing Then cJOB.Close()
            Me.クライアントForm.Cursor = System.Windows.Forms.Cursors.Default
            Me.クライアントForm.Enabled = True
        End Try


        exec請求JOB_計算処理 = 戻り値
    End Function

#End Region
#Region "DLG制御"

    ''' <summary>
    ''' Creates the form on first access only. That first access sets 画面_基準年月 to the first day of
    ''' the selected month, wires every handler, stores the control references and adjusts the
    ''' layout for the current mode. Because all of this sits inside the Nothing check, handlers are
    ''' attached once per form instance. After クライアントForm_Nothing a new form is built and wired
    ''' again.
    ''' </summary>
    Public ReadOnly Property クライアントForm() As System.Windows.Forms.Form
        Get

            ' Read on every access, but used only when the form is created, to set the certificate
            ' button's visibility.
            Dim btemp As Boolean = PropIni.IsDebug_サービス提供証明書_印刷

            If mクライアントForm Is Nothing Then
                画面_基準年月 = fc.d日付関係.西暦YM_Int2Date月初(mFirstCare_共通情報.Selected基準年月)

                mクライアントForm = New fケア実績_利用者別_一覧

                Dim objForm As fケア実績_利用者別_一覧 = CType(mクライアントForm, fケア実績_利用者別_一覧)

                AddHandler objForm.My施設_サービス種類ボタン1.btnサービス種類Click, AddressOf クライアントForm_btnサービス種類Click

                objForm.btn利用者別一覧.Visible = False
                objForm.btn事業所_利用者別一覧.Visible = False
                objForm.btn利用者_事業所別一覧.Visible = False

                m画面_SelectList = objForm.My一覧SelectList1
                m画面_受付年月combo = objForm.cmb受付年月
                m画面_事業所情報combo = Nothing

                m画面_よみSelect = objForm.MySelectYomi1
                m画面_無効Check = objForm.chk無効
                m画面_居宅ボタン = objForm.MyBtn居宅
                m画面_予防ボタン = objForm.MyBtn予防
                m画面_lbl表示件数 = objForm.lbl表示件数

                mLst利用者一覧 = objForm.My一覧SelectList1

                ' In service-provision mode the 担当者 combo serves as the support-provider selector,
                ' labels are renamed, and controls are moved to fixed pixel positions within a
                ' group box resized to 718 by 40.
                If fc.Isサービス提供モード Then
                    m画面_支援事業者combo = objForm.cmb担当者
                    objForm.grp絞込み条件.Size = New System.Drawing.Size(718, 40)

                    objForm.lbl担当者指定.Text = "支援事業所"
                    objForm.lbl担当者指定.Left = 165

                    objForm.cmb担当者.Left = 234
                    objForm.cmb担当者.DropDownWidth = 530
                    objForm.MySelectYomi1.Left = 353
                    objForm.MyBtn居宅.Left = 585
                    objForm.MyBtn予防.Left = 646

                    objForm.lbl見出し_担当者.Text = "支援事業所"
                    objForm.lbl見出し_更新日時.Text = "　　　　　　更新日時"

                    objForm.btn利用者別一覧.Left = objForm.btn利用者_事業所別一覧.Left
                    objForm.btn利用者_事業所別一覧.SendToBack()
                    objForm.btn事業所_利用者別一覧._My文字列 = "支援事業所／利用者別一覧"
                    objForm.btnサービス計画証明書印刷.Text = "サービス提供証明書印刷"
                    objForm.btn特定事業所集中一覧表印刷.Text = "月間実績一覧表"
                    objForm.btn利用票確定印刷.Text = "提供票（実績報告）印刷"
                    objForm.btn実績集計表印刷.Visible = PropIni.IsDebug実績集計票印刷ボタン
                    objForm.btn利用票確定印刷.Left = objForm.btn特定事業所集中一覧表印刷.Left
                    objForm.btn利用票確定印刷.Top = objForm.btn特定事業所集中一覧表印刷.Top

                    ' The 提供票 print handler is attached only in this mode.
                    AddHandler objForm.btn利用票確定印刷.Click, AddressOf クライアントForm_提供票確定_別表など_印刷Click

                Else

                    m画面_担当者combo = objForm.cmb担当者
                End If

                '実績の一括月展開
                AddHandler objForm.btn特定事業所集中一覧表印刷.Click, AddressOf クライアントForm_実績一覧表印刷Click

                AddHandler objForm.btn実績一括月展開.Click, AddressOf クライアントForm_btn実績一括月展開Click

                '実績一覧のCSV出力
                AddHandler objForm.btn実績一覧CSV出力.Click, AddressOf クライアントForm_btn実績一覧CSV出力Click

                ' Moves these two buttons into the horizontal positions of other buttons, whose
                ' visibility may change below.
                objForm.btn実績一括月展開.Left = objForm.btnサービス計画証明書印刷.Left
                objForm.btn実績一覧CSV出力.Left = objForm.btn特定事業所集中一覧表印刷.Left


                ' In the facility mode these buttons are hidden; the text is still set on the
                ' hidden button.
                If fc.Is施設系 Then
                    objForm.btn特定事業所集中一覧表印刷.Visible = False
                    objForm.btn特定事業所集中一覧表印刷.Text = "月間実績一覧表"
                    objForm.btn実績データCSV出力.Visible = False
                    objForm.btn実績集計表印刷.Visible = False
                End If

                'サービス計画書証明書印刷
                objForm.btnサービス計画証明書印刷.Visible = btemp
                ' The handler is attached whether or not the button was made visible above.
                AddHandler objForm.btnサービス計画証明書印刷.Click, AddressOf クライアントForm_btnサービス提供証明書印刷Click

                '在所者集計
                objForm.btn在所者集計.Visible = True
                objForm.btn在所者集計.Text = "月次報告集計資料作成"
                AddHandler objForm.btn在所者集計.Click, AddressOf クライアントForm_btn在所者集計Click

            End If

            Return mクライアントForm
        End Get

    End Property

    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The base method is called with Nothing in place of whatever ignore list the caller passes.
    ''' </summary>
    Public Overrides Sub 初期状態_コントロール全有効化(ByVal isEnable As Boolean, Optional ByVal i無視するコントロールリスト() As System.Windows.Forms.Control = Nothing)

        MyBase.初期状態_コントロール全有効化(isEnable, Nothing)

    End Sub

    ''' <summary>
    ''' Only clears the cached reference. The next access to クライアントForm builds and wires a new form.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()

        Me.mクライアントForm = Nothing

    End Sub

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form

        Return Me.クライアントForm

    End Function

    Public Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
        Get
            Return m画面_SelectList
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_担当者combo() As System.Windows.Forms.ComboBox
        Get
            Return m画面_担当者combo
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_基準年月combo() As System.Windows.Forms.ComboBox
        Get
            Return m画面_受付年月combo
        End Get
    End Property

    ''' <summary>
    ''' The getter sets this field to Nothing, so this property returns Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_事業所情報combo() As System.Windows.Forms.ComboBox
        Get
            Return (m画面_事業所情報combo)
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_よみSelect() As MySelectYomi
        Get
            Return m画面_よみSelect
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_無効Check() As System.Windows.Forms.CheckBox
        Get
            Return m画面_無効Check
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_居宅ボタン() As MyButton
        Get
            Return m画面_居宅ボタン
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_予防ボタン() As MyButton
        Get
            Return m画面_予防ボタン
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl表示件数() As System.Windows.Forms.Label
        Get
            Return m画面_lbl表示件数
        End Get
    End Property

    ''' <summary>
    ''' Reads mクライアントForm directly rather than through the クライアントForm property, so the form must
    ''' already exist when this is called.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_支援事業者combo() As System.Windows.Forms.ComboBox
        Get
            Return CType(Me.mクライアントForm, fケア実績_利用者別_一覧).cmb担当者

        End Get
    End Property

    ''' <summary>
    ''' サービス種類が変更された場合、ユーザーコントロールよりイベントが発生する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_btnサービス種類Click(sender As Object, e As EventArgs)

        ' A service-type change rebuilds the visible list from the current data.
        Reload画面上のリスト(True)

    End Sub

    ''' <summary>
    ''' Reading クライアントForm first creates the form and fills mLst利用者一覧. The AddHandler calls below
    ''' depend on that order. Errors while loading the initial list are shown to the user, and the
    ''' cursor is reset afterwards either way.
    ''' </summary>
    Public Sub New()
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        Me.クライアントForm.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            AddHandler mLst利用者一覧._MyListClick, AddressOf クライアントForm_lst一覧Click
            AddHandler mLst利用者一覧._MyCheckBoxClick, AddressOf クライアントForm_一覧リストCheckBoxClick

            Me.Make初期データリスト(mCashManager.mRiyosya)

        Catch ex As Exception
            MsgBox("ケア実績 一覧 でエラー - " & ex.Message & vbCr & ex.StackTrace)
            If fc._IsDebug Then
                ' Breaks into the debugger only when the debug flag is on.
                Stop
            End If
        End Try

        Me.クライアントForm.Cursor = System.Windows.Forms.Cursors.Default
    End Sub


#End Region

#Region "一覧印刷"

    ''' <summary>
    ''' Print data is built and previewed only while the dialog reports _Still処理中 and the type is
    ''' neither certificate type. The 実績一覧 cleanup at the end runs whatever the dialog result, so
    ''' the saved selection is restored on cancel as well.
    ''' </summary>
    Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()
        If Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値._Still処理中 Then
            If m印刷タイプ = "サービス計画証明書" Then
                Exit Sub
            ElseIf m印刷タイプ = "サービス提供証明書" Then
                Exit Sub
            Else
                m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

                ' Every print type handled here previews in landscape.
                Dim i印刷方向 As en.印刷_方向 = en.印刷_方向.横

                '印刷タイプに従って、印刷データを作成
                Using New cWaitカーソル(Me.クライアントForm, True)
                    Dim d印刷 As New d印刷中
                    Select Case m印刷タイプ
                        Case "提供票(確定)や別表など"
                            d印刷.InitContols("印刷中です...", "印刷準備をしています...")
                            d印刷.Show()
                            ' The home-care-support mode prints the plan-side form and the other
                            ' modes print the results report. Both receive the progress dialog,
                            ' its label and its progress bar.
                            If fc.Is居宅支援モード Then
                                With New c印刷_利用提供票_別表
                                    .Exec利用提供票_別表印刷(en.プランまたは実績._Plan, d印刷, d印刷.lblMsg, d印刷.pbar進行状況)
                                End With
                            Else
                                With New cV4_印刷_提供票_実績報告
                                    .Exec提供票_実績報告印刷(d印刷, d印刷.lblMsg, d印刷.pbar進行状況)
                                End With
                            End If

                        Case "実績一覧"
                            d印刷.InitContols("印刷中です...", "印刷準備をしています...")
                            d印刷.Show()

                            With New c印刷_実績一覧印刷
                                ' The facility mode uses its own results-list layout.
                                If fc.Is施設系 Then
                                    .Exec実績一覧印刷_施設系(d印刷, d印刷.lblMsg, d印刷.pbar進行状況)
                                Else
                                    .Exec実績一覧印刷(d印刷, d印刷.lblMsg, d印刷.pbar進行状況)
                                End If

                            End With

                    End Select
                    d印刷.Close()
                End Using

                With New c印刷プレビュー(i印刷方向, m印刷タイプ)
                    ' Previews pages 0 through Count-1 of the data built above. An empty set gives
                    ' the range 0 to -1.
                    .Show(0, m印刷処理.PrintDataListOfList.Count - 1)
                End With
            End If
        End If

        Select Case m印刷タイプ
            Case "実績一覧"
                m利用者リスト.UnSelectRiyosyaList()

                mFirstCare_共通情報.Selected利用者Key = mold_selected利用者Key
        End Select

    End Sub
#End Region

#Region "帳票印刷"


    Private Sub クライアントForm_実績一覧表印刷Click(sender As Object, e As EventArgs)

        exec実績一覧表印刷()

    End Sub

    ''' <summary>
    ''' Saves the current selection and clears the list's selection before opening the dialog. The
    ''' Closed handler restores both once the type is 実績一覧.
    ''' </summary>
    Private Sub exec実績一覧表印刷()

        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

        mold_selected利用者Key = mFirstCare_共通情報.Selected利用者Key

        m利用者リスト.UnSelectRiyosyaList()

        m印刷タイプ = "実績一覧"

        Run.Show利用者一覧リスト付き_ダイアログ(New c印刷ダイアログ_実績一覧印刷, True, False)

    End Sub
#End Region

    Private Sub クライアントForm_lst一覧Click(ByVal Index As Integer, ByRef obj As c一覧ComboData)

    End Sub

    ''' <summary>
    ''' Passes Nothing where the constructor passes mCashManager.mRiyosya.
    ''' </summary>
    Public Overrides Sub 一覧表示データ_読み直し()

        Call Make初期データリスト(Nothing)

    End Sub

End Class
