' Runs the daily facility report screen: choosing a date loads the saved report for that date, or
' fresh source data when none exists, and lets the user save, print, reload or issue the report as
' a PDF. The constructor binds the data object to the form controls and wires the handlers.
' Program start builds the shared list of saved reports and then sets the date, which fires the
' date-changed handler. That handler picks the record and calls 画面再読み込み時共通, which fills the panels
' and sets which buttons are enabled. IsEvent_値変更_停止 is raised around writes made by code, so
' those writes are not treated as user edits.
Imports FCLib
Imports FCLib.fc
Imports FCLib.fc.d汎用関数
Imports FCLib.fc.d日付関係
Imports FCLib.cModule
Imports FCLib.cLog

Imports FcReports


Public Class c施設利用管理_事業所日報
	Inherits c画面_基本_XXリストなし

    Private WithEvents クライアントForm As f施設利用管理_事業所日報

    ''' <summary>
    ''' Holds every saved report, filled by InvokeMakeList sorted by date descending and then PK
    ''' descending, so the first match found for a date is the one with the highest PK.
    ''' </summary>
    Public Shared 共有_事業所日報LoadData As cデータ_基本()
    Private m対象年月日 As Date
    Private m集計テーブル As DataTable
    Private mData As New cデータ_施設利用管理_事業所日報
    ''' <summary>
    ''' The date currently shown. It lets repeated change events for the same date be ignored, and
    ''' it is the value restored when a date change is cancelled.
    ''' </summary>
    Private Now対象年月日 As Date = Nothing
    ''' <summary>
    ''' While True, Event_値変更 returns at once, so text set by code neither marks the screen as
    ''' changed nor disables issuing.
    ''' </summary>
    Private IsEvent_値変更_停止 As Boolean = False
    Private mIs初期化中 As Boolean = True
    Private mIs初回のみ As Boolean = True

	Sub New()
		クライアントForm = New f施設利用管理_事業所日報
		'クライアントFormは、インスタンス生成時に、
		'クライアントFormのLoadに先駆けてセットしておかなければならない。
		Run.クライアントForm = クライアントForm
		Run.クライアントFormLoadCompeted = True

		'追加コンテクストロード
        Dim list As List(Of cItemData) = Me.CreateControlList
        mData = New cデータ_施設利用管理_事業所日報(list, "T_施設利用管理_事業所日報")

        '共通設定
        initControls()
        ' The date handler is wired here, so the first date set in クライアントForm_Myプログラム開始 already
        ' loads a record.
        AddHandler_Sub()

        mIs初期化中 = False
    End Sub

    Private Sub initControls()
		With クライアントForm

            .btn新規作成.Enabled = True

		End With

	End Sub

	Public Overrides Sub クライアントForm_Myプログラム開始()
		' The list is built before the date is set, because setting the date fires the change
		' handler, which searches 共有_事業所日報LoadData.
		InvokeMakeList()
        クライアントForm.Date対象年月日._My日付 = Now()

    End Sub

    Private Sub クライアントForm_Date対象年月Changed(sender As Object, e As EventArgs)
        ' Setting the picker back to Now対象年月日 after a cancel fires this handler again; this check
        ' makes that second call exit.
        If Now対象年月日 = クライアントForm.Date対象年月日._My日付 Then Exit Sub

        Dim isCancel As Boolean = False
        カテゴリ別共通リスト_Clicking(isCancel)
        If isCancel Then
            クライアントForm.Date対象年月日._My日付 = Now対象年月日
            Exit Sub
        End If

        ' An empty picker leaves the previous date and data in place.
        If クライアントForm.Date対象年月日._My日付 = Date.MinValue Then Exit Sub

        Now対象年月日 = クライアントForm.Date対象年月日._My日付

        With クライアントForm
            .lbl年月_元号.Text = Get元号(.Date対象年月日._My日付)
            .lbl年月_年.Text = GetJapaneseEraYearAs元Or00(.Date対象年月日._My日付)
            ' Month and day are taken as the two characters at positions 6 and 9 of this string,
            ' so the code relies on that fixed layout.
            Dim 和暦文字列 As String = 和暦YMDHMS_YearAsNumber(.Date対象年月日._My日付)
            .lbl年月_月.Text = Mid(和暦文字列, 6, 2)
            .lbl年月_日.Text = Mid(和暦文字列, 9, 2)
            .lbl年月_曜日.Text = 曜日_String(.Date対象年月日._My日付)
            .lbl年月_曜日.ForeColor = Color.FromArgb(108, 108, 108)
            ' Saturday is shown in blue, Sunday in dark red, and any other day in gray.
            If "土" = Mid(.lbl年月_曜日.Text, 1, 1) Then
                .lbl年月_曜日.ForeColor = Color.Blue
            ElseIf "日" = Mid(.lbl年月_曜日.Text, 1, 1) Then
                .lbl年月_曜日.ForeColor = Color.FromArgb(192, 0, 0)
            End If

            .Lbl和暦.Text = Get元号(Now対象年月日)
            .Lbl年.Text = GetJapaneseEraYearAs元Or00(Now対象年月日)
            和暦文字列 = 和暦YMDHMS_YearAsNumber(Now対象年月日)
            .Lbl月.Text = Mid(和暦文字列, 6, 2)
            .Lbl日.Text = Mid(和暦文字列, 9, 2)
            .Lbl曜日.Text = 曜日_カッコつき1文字(Now対象年月日)
        End With

        ' When no saved report has this date, mData stays cleared with an empty 更新キー, and
        ' 画面再読み込み時共通 then shows the new-report state.
        If 共有_事業所日報LoadData IsNot Nothing Then
            mData.ClearData()
            For Each 日報データ As cデータ_施設利用管理_事業所日報 In 共有_事業所日報LoadData
                If 日報データ.年月日 = Now対象年月日 Then
                    mData.LoadDataBy更新キーALL(日報データ.更新キー)
                    Exit For
                End If
            Next
        End If

        ' The date is set after loading, so even cleared data carries the chosen date.
        mData.年月日 = Now対象年月日
        クライアントForm.Tab事業所日報.SelectedIndex = 0
        画面再読み込み時共通()
    End Sub

	Public Overrides Sub クライアントForm_Nothing()
		クライアントForm = Nothing
	End Sub

	Public Overrides Function Getデータ_基本() As cデータ_基本
		Return mData
	End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
		Return True
	End Function

	Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "",
										Optional ByVal key1 As String = "",
										Optional ByVal key2 As String = "",
										Optional ByVal key3 As String = "",
										Optional ByVal key4 As String = "",
										Optional ByVal orderStr As String = "")
        ' Any arguments passed in are ignored; the whole table is always listed in a fixed order.
        findStr = ""
        orderStr = "[年月日] desc,[PK_事業所日報] desc"
        共有_事業所日報LoadData = cデータ_基本.MakeList(Of cデータ_施設利用管理_事業所日報)("T_施設利用管理_事業所日報", findStr, orderStr, "")
        MyBase.InvokeMakeList()
	End Sub

	Public Overrides Sub Click_保存ボタン(sender As Object, e As EventArgs)
		MyBase.Click_保存ボタン(sender, e)


	End Sub

	Public Overrides Sub Click_新規ボタン(sender As Object, e As EventArgs)

        MyBase.Click_新規ボタン(sender, e)

        mData.年月日 = Now対象年月日

        With クライアントForm

            ' Writing the holiday name under the suppression flag keeps it from counting as an
            ' edit.
            IsEvent_値変更_停止 = True
            '祝日の補正
            .txt祝日名.Text = mCashManager.Holiday.GetHolidayName(Now対象年月日)
            IsEvent_値変更_停止 = False

            ' A new, unsaved report cannot be issued.
            .Btn発行.Enabled = False

        End With

    End Sub

    Public Overrides Sub Click_印刷ボタン(sender As Object, e As EventArgs)
        ' The report reads mData and m集計テーブル, which ユーザコントロール_データ_ロード filled from the room panel,
        ' so printing needs the screen to be written back first.
        If InvokeScreen2Data() = False Then Return

        Dim dForm As New c印刷プレビューActiveReports(AR_en.印刷_方向.横, mCashManager.m初期値情報.施設利用管理_事業所日報_ファイル名, fcReport印刷.Get印刷設定(), False, False)
        Dim rpt As New rpt施設利用管理_事業所日報(mData, m集計テーブル)


        Dim ファイル名 As String = mCashManager.m初期値情報.施設利用管理_事業所日報_ファイル名
        Dim 日付形式 As cファイル名_共通.en_日付形式 = cファイル名_共通.IntTo_en_日付形式(mCashManager.m初期値情報.施設利用管理_事業所日報_ファイル名_日付形式)

        ' An empty file name setting falls back to a default name for the print document, whereas
        ' the issue button refuses to run in that case.
        If ファイル名 = "" Then ファイル名 = "事業所日報"
        dForm.dForm_AR.印刷ドキュメント名 = cファイル名_共通.Createファイル名_日付形式(ファイル名, Now対象年月日, 日付形式, "")
        dForm.Show(rpt)
    End Sub

    Private Sub Btn再取得_Click(sender As Object, e As EventArgs)
        Dim 警告メッセージ As String = "最新の情報を取得すると「利用者の動き」に記入した内容がクリアされます。" & vbCrLf & vbCrLf & "再取得を行いますか？"
        ' Reloading rebuilds the data from the source for the date, so any entries typed into the
        ' panels are discarded.
        If MsgBox(警告メッセージ, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            Me.mData.LoadDataBy対象年月日(Me.Now対象年月日)
            クライアントForm.Tab事業所日報.SelectedIndex = 0

            With クライアントForm

                .Tblレイアウト定義_共通.Visible = False
                ユーザコントロール_データ_ロード()
                .Tblレイアウト定義_共通.Height = 1
                .Pnl事業所日報_共通.AutoScrollPosition = New Point(0, 0)
                .Tblレイアウト定義_共通.Visible = True

                ' The reload is treated as a change, so issuing stays disabled until the report is
                ' saved again.
                Me.Event_値変更(sender, e)

            End With
        End If
    End Sub

    Private Sub Btn設定_Click(sender As Object, e As EventArgs)
        Dim dForm As New d施設利用管理_事業所日報_設定画面
        dForm.ShowDialog()

    End Sub

    Private Sub Btn発行_Click(sender As Object, e As EventArgs)
        Dim 出力ファイル名 As String = mCashManager.m初期値情報.施設利用管理_事業所日報_ファイル名
        Dim 日付形式 As cファイル名_共通.en_日付形式 = cファイル名_共通.IntTo_en_日付形式(mCashManager.m初期値情報.施設利用管理_事業所日報_ファイル名_日付形式)
        Dim 保存フォルダパス As String = PropIni.施設利用管理_事業所日報_保存フォルダ

        ' Issuing needs both a file name and a folder.
        If 出力ファイル名 = "" OrElse 保存フォルダパス = "" Then
            MsgBox("保存先が未設定の為、発行を行うことができません。" & vbCrLf & vbCrLf _
                    & "「設定」ボタンから設定することができます。")
            Exit Sub
        End If

        Dim 警告メッセージ As String = "発行を行います。よろしいですか？"
        If MsgBox(警告メッセージ, MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' The master lock is released in Finally: it is unlocked after a success and cancelled
        ' after any failure.
        Dim mDB As cAdo = mLock.LockDB(en.LOCK_TYPE.マスタ)
        Dim 正常終了 As Boolean = False
        Try
            Dim dForm As New c印刷プレビューActiveReports(AR_en.印刷_方向.横, mCashManager.m初期値情報.施設利用管理_事業所日報_ファイル名, fcReport印刷.Get印刷設定(), False, False)
            Dim rpt As New rpt施設利用管理_事業所日報(mData, m集計テーブル)

            Dim ファイル名 As String = cファイル名_共通.Createファイル名_日付形式(出力ファイル名, Me.Now対象年月日, 日付形式, "")

            ' Margins are a base value plus a user offset given in tenths of an inch, and bottom
            ' and right shrink by the same offset, so the page content shifts without changing
            ' size. Example for landscape: 上位置 = 3 gives top 0.75 and bottom about 0.4; 上位置 = 8
            ' would make the bottom negative, so it is clamped to 0.
            If rpt.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape Then
                '*****************************************
                '* A4 横のマージン設定
                '*****************************************
                rpt.PageSettings.Margins.Top = 0.45F + PDF出力用_余白設定toインチ(dForm.m印刷関連_定義.印刷_A4よこ_上位置)
                rpt.PageSettings.Margins.Left = 0.36F + PDF出力用_余白設定toインチ(dForm.m印刷関連_定義.印刷_A4よこ_左位置)
                rpt.PageSettings.Margins.Bottom = PDF出力用_マイナスto0(0.70000005F - PDF出力用_余白設定toインチ(dForm.m印刷関連_定義.印刷_A4よこ_上位置))
                rpt.PageSettings.Margins.Right = PDF出力用_マイナスto0(0.47F - PDF出力用_余白設定toインチ(dForm.m印刷関連_定義.印刷_A4よこ_左位置))

            Else
                '*****************************************
                '* A4 縦のマージン設定
                '*****************************************
                rpt.PageSettings.Margins.Top = 0.17F + PDF出力用_余白設定toインチ(dForm.m印刷関連_定義.印刷_A4たて_上位置)
                rpt.PageSettings.Margins.Left = 0.76F + PDF出力用_余白設定toインチ(dForm.m印刷関連_定義.印刷_A4たて_左位置)
                rpt.PageSettings.Margins.Bottom = PDF出力用_マイナスto0(0.2F - PDF出力用_余白設定toインチ(dForm.m印刷関連_定義.印刷_A4たて_上位置))
                rpt.PageSettings.Margins.Right = PDF出力用_マイナスto0(0.4F - PDF出力用_余白設定toインチ(dForm.m印刷関連_定義.印刷_A4たて_左位置))
            End If

            ' The report is marked as issued only when the PDF output reports success; a False
            ' result falls through to the failure branch.
            If c印刷関連.PDF出力_呼び出し(rpt, ファイル名, 保存フォルダパス, False) Then
                mData.施設利用管理_事業所日報_発行済み(mDB)
                正常終了 = True
            End If

        Catch e1 As Exception
            PropLog.ErrCatchMsg = "データ保存時エラー：" & e1.Message & vbCr & vbCr & e1.StackTrace
            正常終了 = False
        Finally
            If 正常終了 Then
                FCLib.mLock.UnLockDB(mDB, "", Date.MinValue)
                ' Reloading by key brings back the new issue time and history, so the issued label
                ' and the red history lines appear.
                Me.mData.LoadDataBy更新キーALL(Me.mData.更新キー)
                画面再読み込み時共通()
                MsgBox("発行処理が完了しました。")
            Else
                FCLib.mLock.CancelLockDB(mDB)
                MsgBox("発行処理に失敗しました。")
            End If

        End Try


    End Sub

    ''' <summary>
    ''' Returns the value when it is positive and 0 otherwise, including for 0 itself.
    ''' </summary>
    Private Function PDF出力用_マイナスto0(設定値 As Single) As Single
        If 0 < 設定値 Then
            Return 設定値
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Converts tenths of an inch to inches using floating division, e.g. 5 gives 0.5.
    ''' </summary>
    Private Function PDF出力用_余白設定toインチ(設定値 As Integer) As Single
        Return 設定値 / 10
    End Function

    Public Overrides Sub bc保存成功()
		' The list is rebuilt so that a later date change finds the report that was just saved.
		InvokeMakeList()
		mData.LoadDataBy更新キーALL(mData.更新キー)
        画面再読み込み時共通()
    End Sub

    Public Overrides Function InvokeDeleteData() As Boolean
		Dim temp As Boolean = MyBase.InvokeDeleteData()
        ' The list and screen are refreshed only when the base delete succeeds.
        If temp Then
            InvokeMakeList()
            画面再読み込み時共通()
        End If
		Return temp
	End Function

    Public Overrides ReadOnly Property Is新規作成時の複写あり As Boolean
		Get
			Return False
		End Get
	End Property

    Private Sub AddHandler_Sub()
        With クライアントForm

            AddHandler .Date対象年月日._MyTextChanged, AddressOf クライアントForm_Date対象年月Changed
            AddHandler .Btn再取得.Click, AddressOf Btn再取得_Click
            AddHandler .Btn設定.Click, AddressOf Btn設定_Click
            AddHandler .Btn発行.Click, AddressOf Btn発行_Click

            ' Edits in any of the eight panels go through Event_値変更, so they disable issuing.
            AddHandler .My入退所パネル_入所者.TextChanged, AddressOf Event_値変更
            AddHandler .My入退所パネル_入所者_SS.TextChanged, AddressOf Event_値変更
            AddHandler .My入退所パネル_退所者.TextChanged, AddressOf Event_値変更
            AddHandler .My入退所パネル_退所者_SS.TextChanged, AddressOf Event_値変更


            AddHandler .My外出外泊パネル_外出.TextChanged, AddressOf Event_値変更
            AddHandler .My外出外泊パネル_外泊開始.TextChanged, AddressOf Event_値変更
            AddHandler .My外出外泊パネル_外泊戻り.TextChanged, AddressOf Event_値変更
            AddHandler .My外出外泊パネル_外泊中.TextChanged, AddressOf Event_値変更
        End With
    End Sub

    Private Sub 画面再読み込み時共通()
        With クライアントForm

            .Tblレイアウト定義_共通.Visible = False

            InvokeData2Screen()

            '更新キーがない場合は起動時画面扱い
            If Me.mData.更新キー = "" Then
                ' An empty key means no saved report exists for the date; source data for that
                ' date is loaded for preview, and only new creation is allowed.
                .Tab事業所日報.Enabled = False
                .btn印刷.Enabled = False
                .btn新規作成.Enabled = True
                .Btn再取得.Enabled = False
                .btn印刷.Enabled = False
                .Btn発行.Enabled = False
                Me.mData.LoadDataBy対象年月日(Me.Now対象年月日)

                '基本データ挿入 -------------------------------
                IsEvent_値変更_停止 = True
                '祝日の補正
                .txt祝日名.Text = mCashManager.Holiday.GetHolidayName(Me.Now対象年月日)
                ' The holiday name is cut to its first 10 characters.
                If .txt祝日名.Text.Length > 10 Then
                    .txt祝日名.Text = .txt祝日名.Text.Substring(0, 10)
                End If
                IsEvent_値変更_停止 = False

                .Lbl発行済み.Visible = False

            Else
                .Tab事業所日報.Enabled = True
                .btn新規作成.Enabled = False
                .Btn再取得.Enabled = True
                .btn印刷.Enabled = True
                ' The issued label depends only on whether an issue time has been recorded.
                If Me.mData.最終発行日時 = Nothing Then
                    .Lbl発行済み.Visible = False
                Else
                    .Lbl発行済み.Visible = True
                End If
                .Btn発行.Enabled = True

            End If

            更新履歴の文字色変更()
            ユーザコントロール_データ_ロード()
            ' The layout is hidden while the panels reload, reset to minimal height and scrolled
            ' to the top before being shown again.
            .Tblレイアウト定義_共通.Height = 1
            .Pnl事業所日報_共通.AutoScrollPosition = New Point(0, 0)
            .Tblレイアウト定義_共通.Visible = True
        End With
    End Sub

    Sub ユーザコントロール_データ_ロード()

        With クライアントForm

            ' The room panel returns the summary table that printing and issuing pass to the
            ' report.
            m集計テーブル = .My部屋状況パネル.データ_ロード(Me.Now対象年月日)

            ' Each panel loads only the entries of its own category and returns whether it should
            ' be shown.
            .My入退所パネル_入所者.Visible = .My入退所パネル_入所者.データ_ロード(mData.施設利用管理_事業所日報_入退所リスト.List, cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.入所)
            .My入退所パネル_入所者_SS.Visible = .My入退所パネル_入所者_SS.データ_ロード(mData.施設利用管理_事業所日報_入退所リスト.List, cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.入所_SS)
            .My入退所パネル_退所者.Visible = .My入退所パネル_退所者.データ_ロード(mData.施設利用管理_事業所日報_入退所リスト.List, cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.退所)
            .My入退所パネル_退所者_SS.Visible = .My入退所パネル_退所者_SS.データ_ロード(mData.施設利用管理_事業所日報_入退所リスト.List, cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.退所_SS)

            .My外出外泊パネル_外出.Visible = .My外出外泊パネル_外出.データ_ロード(mData.施設利用管理_事業所日報_外出外泊リスト.List, cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外出)
            .My外出外泊パネル_外泊開始.Visible = .My外出外泊パネル_外泊開始.データ_ロード(mData.施設利用管理_事業所日報_外出外泊リスト.List, cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊開始)
            .My外出外泊パネル_外泊戻り.Visible = .My外出外泊パネル_外泊戻り.データ_ロード(mData.施設利用管理_事業所日報_外出外泊リスト.List, cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊戻り)
            .My外出外泊パネル_外泊中.Visible = .My外出外泊パネル_外泊中.データ_ロード(mData.施設利用管理_事業所日報_外出外泊リスト.List, cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊中)

            ' The heading is hidden only when both lists are empty.
            If mData.施設利用管理_事業所日報_入退所リスト.List.Count = 0 And
               mData.施設利用管理_事業所日報_外出外泊リスト.List.Count = 0 Then
                .Pnl利用者の動きタイトル.Visible = False
            Else
                .Pnl利用者の動きタイトル.Visible = True
            End If
        End With
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        ' The panels write back only after the base write succeeds; otherwise the method returns
        ' False with the panels untouched.
        If MyBase.InvokeScreen2Data Then

            With クライアントForm
                .My入退所パネル_入所者.Screen2Data()
                .My入退所パネル_入所者_SS.Screen2Data()
                .My入退所パネル_退所者.Screen2Data()
                .My入退所パネル_退所者_SS.Screen2Data()

                .My外出外泊パネル_外出.Screen2Data()
                .My外出外泊パネル_外泊開始.Screen2Data()
                .My外出外泊パネル_外泊戻り.Screen2Data()
                .My外出外泊パネル_外泊中.Screen2Data()
            End With
            Return True
        End If

        Return False

    End Function

    Public Overrides Sub Event_値変更(sender As Object, e As EventArgs)
        If IsEvent_値変更_停止 Then Exit Sub

        MyBase.Event_値変更(sender, e)

        With クライアントForm
            ' Any real edit disables issuing; 画面再読み込み時共通 enables it again after a save, once the
            ' record has a key.
            .Btn発行.Enabled = False
        End With
    End Sub

    Sub 更新履歴の文字色変更()
        IsEvent_値変更_停止 = True
        With クライアントForm
            Dim iPos As Integer = 0
            ' Each history line is colored by its first three characters: issue lines in red,
            ' update and new lines in black.
            Dim 分割データ() As String = Split(mData.更新履歴, vbNewLine)
            Dim iLen As Integer
            .Txt更新履歴.ResetText()
            .Txt更新履歴.Text = mData.更新履歴
            For i As Integer = 0 To 分割データ.Length - 1
                iLen = 分割データ(i).Length
                ' Lines shorter than three characters are skipped before calling Substring, but
                ' their length still advances the position.
                If iLen < 3 Then
                    iPos += iLen + 1
                    Continue For
                End If
                .Txt更新履歴.Select(iPos, iLen)
                If 分割データ(i).Substring(0, 3) = "発行：" Then
                    .Txt更新履歴.SelectionColor = Color.Red
                ElseIf 分割データ(i).Substring(0, 3) = "更新：" Then
                    .Txt更新履歴.SelectionColor = Color.Black
                ElseIf 分割データ(i).Substring(0, 3) = "新規：" Then
                    .Txt更新履歴.SelectionColor = Color.Black
                End If
                ' Adding one per line assumes each break counts as a single character in the
                ' control. Example: "新規：A" then "発行：B" selects 0–4 in black, then 5–9 in red.
                iPos += iLen + 1
            Next
            ' Clearing the selection leaves no highlighted text once the coloring is done.
            .Txt更新履歴.Select(0, 0)
        End With
        IsEvent_値変更_停止 = False
    End Sub
End Class
