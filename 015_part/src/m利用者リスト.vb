' Builds, filters and paints the floating list of cCashRiyosya records that sits beside the main
' frame, and keeps its option controls in step with the active tab. Each control handler writes
' one module-level option field and then calls RenewRiyosyaList. That method runs make利用者リスト,
' which filters mCashManager.mRiyosya into RiyosyaList and adds tab-prefixed kana header rows,
' then copies RiyosyaList into MyNameList1. The list control calls Disp行情報 to paint each row by
' index into RiyosyaList, so the two must stay aligned. Clicks go through 利用者リストForm_MyClicking
' and then 利用者リストForm_MyClick, which hand the chosen key to クライアントClass and record it in
' mClick直前の利用者Key and Selected利用者Key.
Option Strict On
Imports FCLib

Module m利用者リスト

    Private mIs基準年月Click中 As Boolean
    ''' <summary>
    ''' Item that was selected when the month combo was last rebuilt; a cancelled month change falls
    ''' back to it when no month has been accepted yet.
    ''' </summary>
    Private m既定_基準年月データ As cComboData
    ''' <summary>
    ''' Last month item the month handler accepted; Disp行情報 takes the tooltip month from it, and a
    ''' cancelled change restores it.
    ''' </summary>
    Private m選択済_基準年月データ As cComboData

    Public Property Is基準年月Click中 As Boolean
        Get
            Return mIs基準年月Click中
        End Get
        Set(value As Boolean)
            mIs基準年月Click中 = value
        End Set
    End Property

    ''' <summary>
    ''' Filtered rows in display order: real users, plus header rows whose PK_Key starts with vbTab.
    ''' Slots can be Nothing, so every loop over it skips Nothing entries.
    ''' </summary>
    Public RiyosyaList() As cCashRiyosya
    ''' <summary>
    ''' Count of users that pass every filter except the kana-row selection, so it stays the same
    ''' while the user switches kana rows.
    ''' </summary>
    Public RiyosyaList全利用者数 As Integer

    Private old被利用者リスト_保険者証要確認者 As Boolean

    Public Is利用者リストの実クリック直前 As Boolean
    Public mClick利用者_内部キー As String

    Dim YOMI_KANA As String = "　あかさたなはまやらわ"

    ''' <summary>
    ''' Kana-row option: 1 shows all rows with headers; a value n greater than 1 keeps only users
    ''' whose kana row index is n - 1.
    ''' </summary>
    Public RiyosyaListOptionYomi As Integer = 1
    Private oldRiyosyaListOptionYomi As Integer = -1
    Public RiyosyaListOptionTanto As String = ""
    Private oldRiyosyaListOptionTanto As String = ""
    Public 利用者リストサービス種類 As String = ""
    Private old利用者リストサービス種類 As String = ""
    Public RiyosyaListOptionNengetu As Date = New Date()
    Private oldRiyosyaListOptionNengetu As Date = New Date()
    ''' <summary>
    ''' 0 shows every user, 1 drops users whose insurance record is 予防, 2 keeps only those users.
    ''' </summary>
    Public RiyosyaListOptionKyotakuYobo As Integer = 0
    Private oldRiyosyaListOptionKyotakuYobo As Integer = 0
    ''' <summary>
    ''' True lists users whose IsYuko is True; the 無効 checkbox sets it to the inverse of its checked
    ''' state.
    ''' </summary>
    Public RiyosyaListOptionYuko As Boolean = True
    Private oldRiyosyaListOptionYuko As Boolean = True
    Public RiyosyaListOptionSakuseibiJun As Boolean = True
    Private oldRiyosyaListOptionSakuseibiJun As Boolean = True

    ''' <summary>
    ''' Re-entry guard for 利用者リストForm_MyClick while the client is handling a selection.
    ''' </summary>
    Private mIs再帰呼び出し回避 As Boolean = False

    ''' <summary>
    ''' Set only while Select基準年月 assigns the month combo, so the month handler runs even when the
    ''' combo is hidden or has no selection.
    ''' </summary>
    Private mIs強制クリックイベント As Boolean = False

    ''' <summary>
    ''' True while RefreshRiyosyaList reloads rows and moves the list index.
    ''' </summary>
    Public Is利用者リストRefresh中 As Boolean = False

    '本日表示ある場合でも、基準年月項目にセルクリックイベントを絡めるために年月日を与える手段
    Public Sub Select基準年月(ByVal i基準年月_初日 As Date)
        If 利用者リストForm Is Nothing Then Exit Sub
        If #4/1/2018# > i基準年月_初日 Then i基準年月_初日 = #4/1/2018#

        With 利用者リストForm.cmb基準年月
            Dim cd As cComboData

            For Each cd In .Items
                If cd.内部キー IsNot Nothing Then
                    If DateJp.CDate(cd.内部キー) = i基準年月_初日 Then
                        mIs強制クリックイベント = True
                        利用者リストForm.cmb基準年月.SelectedItem = cd
                        Selected基準年月 = fc.d日付関係.西暦YM_Int(DateJp.CDate(cd.内部キー))
                        mIs強制クリックイベント = False
                    End If
                End If
            Next
        End With

        RiyosyaListOptionNengetu = i基準年月_初日
        Selected付帯サービス_基準年月日 = i基準年月_初日

    End Sub

    ''' <summary>
    ''' Removing before adding keeps at most one subscription, so this can be called repeatedly
    ''' around programmatic selections without stacking handlers.
    ''' </summary>
    Private Sub addHandler_cmb基準年月Click()
        RemoveHandler 利用者リストForm.cmb基準年月.SelectedIndexChanged, AddressOf 利用者リストForm_基準年月_Click
        AddHandler 利用者リストForm.cmb基準年月.SelectedIndexChanged, AddressOf 利用者リストForm_基準年月_Click
    End Sub
    Private Sub removeHandler_cmb基準年月Click()
        RemoveHandler 利用者リストForm.cmb基準年月.SelectedIndexChanged, AddressOf 利用者リストForm_基準年月_Click
    End Sub

    ''' <summary>
    ''' Pre-click check for a list row; setting isCancel stops the selection. Only keys starting
    ''' with "KY" can be chosen, which excludes the tab-prefixed header rows. On the two facility
    ''' tabs, clicking the row that is already current is cancelled.
    ''' </summary>
    Private Sub 利用者リストForm_MyClicking(sender As MyButton, ByRef isCancel As Boolean,
                                           ByRef obj As cComboData, ByRef クリック直前のObj As cComboData, ByRef クリックされようとしているObj As cComboData)
        If クライアントClass Is Nothing Then Return
        If Mid(クリックされようとしているObj.内部キー, 1, 2) <> "KY" Then
            isCancel = True
            Exit Sub
        End If
        If MajorNo = en.タブボタン_番号.施設予定管理 OrElse
            MajorNo = en.タブボタン_番号.施設実績管理 Then
            If クリック直前のObj IsNot Nothing AndAlso
             クリック直前のObj.内部キー = クリックされようとしているObj.内部キー Then
                isCancel = True
                Exit Sub
            End If
        End If

        '必要項目が未入力の場合、エラーで返す
        If MajorNo = en.タブボタン_番号.月間スケジュール OrElse MajorNo = en.タブボタン_番号.スケジュール実績 Then
            Dim obj利用者 As cCashRiyosya = mCashManager.Get利用者情報(クリックされようとしているObj.内部キー)
            Dim obj保険者 As cCashHokensyo = obj利用者.GetHokensyoInf(RiyosyaListOptionNengetu, False, "")

            If obj保険者.HihoNo = "" Then
                If MinorNo = en.タブシート_番号.スケジュール実績_実績 _
                    OrElse MinorNo = en.タブシート_番号.月間スケジュール_プラン情報 Then
                    PropMsg.Show("7343", MsgBoxStyle.OkOnly, "")
                    isCancel = True
                    Exit Sub
                End If
            End If
            If Not fc.Is老健版 AndAlso Not fc.Is特養版 AndAlso Not fc.Is介護医療院版 Then
                If fc.Isサービス提供モード AndAlso MajorNo = en.タブボタン_番号.月間スケジュール AndAlso Not obj保険者.IsTajigyosyo Then
                    PropMsg.Show("7341", MsgBoxStyle.OkOnly, "")
                    isCancel = True
                    Exit Sub
                End If
                If fc.Is居宅支援モード AndAlso obj保険者.IsTajigyosyo Then
                    PropMsg.Show("7342", MsgBoxStyle.OkOnly, "")
                    isCancel = True
                    Exit Sub
                End If
            End If
        End If
        クリックされようとしているFK_利用者 = クリックされようとしているObj.内部キー
        ' The flag is raised only for the duration of the client's Clicking call, so the client
        ' can tell that a real row click is being checked.
        Is利用者リストの実クリック直前 = True

        クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)

        Is利用者リストの実クリック直前 = False
        ' Remembering the key here lets Disp行情報 paint the row as selected straight away, and
        ' RenewRiyosyaList later promotes it to Selected利用者Key.
        If Not isCancel Then
            If クリックされようとしているObj IsNot Nothing Then
                mClick直前の利用者Key = クリックされようとしているObj.内部キー
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs after a click has been accepted. Nothing happens when the key is already selected, or
    ''' while a previous call is still inside the client. Wait cursors cover both forms while the
    ''' client loads the chosen user.
    ''' </summary>
    Private Sub 利用者リストForm_MyClick(ByVal Index As Integer, ByRef obj As cComboData)
        If クライアントClass Is Nothing Then Return
        If mIs再帰呼び出し回避 Then Exit Sub

        mIs再帰呼び出し回避 = True
        If Selected利用者Key <> obj.内部キー Then
            Using New cWaitカーソル(クライアントForm, True)
                Using New cWaitカーソル(利用者リストForm, True)
                    クリックされようとしているFK_利用者 = ""

                    Selected利用者Key = obj.内部キー

                    クライアントClass.カテゴリ別共通リスト_Click(Selected利用者Key)
                End Using
            End Using
        End If
        mIs再帰呼び出し回避 = False

    End Sub

    ''' <summary>
    ''' Index 1 means all rows; any other index limits the list to a single kana row (see
    ''' make利用者リスト).
    ''' </summary>
    Private Sub 利用者リストForm_MySelectYomi(ByVal Index As Integer)
        RiyosyaListOptionYomi = Index
        RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
    End Sub

    ''' <summary>
    ''' 居宅 and 予防 act as a pair of exclusive toggles. Clicking a selected button sets the option to
    ''' 0, deselects the button by hand and cancels the click so the button framework does not
    ''' toggle it back. Clicking an unselected one sets option 1, clears the other button and lets
    ''' the click select this one.
    ''' </summary>
    Private Sub 利用者リストForm_居宅ボタン_Clicking(sender As MyButton, ByRef isCancel As Boolean)
        If sender._MyIs選択状態 Then
            RiyosyaListOptionKyotakuYobo = 0
        Else
            RiyosyaListOptionKyotakuYobo = 1
            利用者リストForm.MyBtn予防._MyIs選択状態 = False
            利用者リストForm.MyBtn予防.Refresh()
        End If
        RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
        If sender._MyIs選択状態 Then
            sender._MyIs選択状態 = False
            sender.Refresh()
            isCancel = True
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the 居宅 handler with option value 2, clearing the 居宅 button instead.
    ''' </summary>
    Private Sub 利用者リストForm_予防ボタン_Clicking(sender As MyButton, ByRef isCancel As Boolean)
        If sender._MyIs選択状態 Then
            RiyosyaListOptionKyotakuYobo = 0
        Else
            RiyosyaListOptionKyotakuYobo = 2
            利用者リストForm.MyBtn居宅._MyIs選択状態 = False
            利用者リストForm.MyBtn居宅.Refresh()
        End If
        RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
        If sender._MyIs選択状態 Then
            sender._MyIs選択状態 = False
            sender.Refresh()
            isCancel = True
        End If
    End Sub

    ''' <summary>
    ''' Fills the four option combos at start-up. The month combo is built before the clamp so that
    ''' the clamped option month is not the value the combo is matched against.
    ''' </summary>
    Public Sub 利用者リスト_Init(cmbサービス種類 As ComboBox,
                                cmb担当者 As ComboBox, cmb基準年月 As ComboBox, cmb入所区分 As ComboBox)

        利用者リスト_make基準年月コンボ(cmb基準年月, Nothing, False)
        If #4/1/2018# > RiyosyaListOptionNengetu Then RiyosyaListOptionNengetu = #4/1/2018#
        利用者リスト_make担当者コンボ(cmb担当者)
        申込み者リスト_makeサービス種類コンボ(cmbサービス種類, Nothing, fc.ToInt(利用者リストサービス種類, False))
        利用者リスト_make入所区分コンボ(cmb入所区分)

    End Sub

    ''' <summary>
    ''' Hides every option control, shows or hides the form, and then re-enables the controls that
    ''' the current tab needs. The month combo is rebuilt each time because its range and its 指定なし
    ''' item depend on MajorNo.
    ''' </summary>
    Public Sub Show利用者リスト(ByVal isVisible As Boolean)
        If 利用者リストForm Is Nothing Then Exit Sub
        Dim is基準年月あり As Boolean
        Dim is本日ボタンを使用する As Boolean
        Dim is施設実績管理 As Boolean

        With 利用者リストForm
            .chk居住のみ.Visible = False
            .chk無効.Visible = False
            .chk日付順.Visible = False
            .cmb基準年月.Visible = False
            .cmb担当者.Visible = False
            .MyBtn居宅.Visible = False
            .MyBtn予防.Visible = False
            .lbl基準年月.Visible = False
            .lbl担当者.Visible = False
            .MyNameList1.Visible = False
            .lblサービス種類.Visible = False
            .cmbサービス種類.Visible = False

            .lbl入所区分.Visible = False
            .cmb入所区分.Visible = False

            .Refresh()
            .Visible = isVisible
            If isVisible = False Then
                .TopMost = False
            Else
                ' Placement happens once: the form goes to the right of the main frame and is
                ' shifted left only when its right edge would pass the working area. For example,
                ' with a right edge at 2000, a form width of 260 and a screen right of 1920, X =
                ' min(2000 + border + 260, 1920) - 260 = 1660.
                If Is利用者リスト座標初期化済み = False Then
                    Is利用者リスト座標初期化済み = True
                    Dim 間隙 As Integer = 23

                    .ClientSize = New Size(240, 668)

                    Dim frm As _fプログラム開始 = メインフレームForm
                    利用者リスト_表示座標.X = Math.Min(frm.Left + frm.Width + SystemInformation.FrameBorderSize.Width + 利用者リストForm.Width,
                                           My.Computer.Screen.WorkingArea.Left + My.Computer.Screen.WorkingArea.Width) _
                                        - 利用者リストForm.Width
                    '画面をはみ出す時の対応として、ヘッダ部分の余白分を減じておく
                    利用者リスト_表示座標.Y = frm.Top + 70 - My.Computer.Screen.WorkingArea.Top - 間隙
                    .Location = 利用者リスト_表示座標
                End If
            End If
            .chk無効.Visible = True
            is施設実績管理 = (MajorNo = en.タブボタン_番号.施設実績管理)
            利用者リスト_make基準年月コンボ(.cmb基準年月, Nothing, is施設実績管理)
            is基準年月あり = Is基準年月あり_利用者リスト()
            .lbl基準年月.Visible = is基準年月あり
            .cmb基準年月.Visible = is基準年月あり

            is本日ボタンを使用する = Is本日Or基準年月_利用者リスト()
            .chk本日.Visible = is本日ボタンを使用する
            ' When the tab does not use the today checkbox, today mode is forced off and the month
            ' combo is re-enabled, so a hidden checkbox cannot keep the month locked.
            If is本日ボタンを使用する = False Then
                .chk本日.Checked = False
                .cmb基準年月.Enabled = True
                利用者リスト_本日 = False
            End If

            .cmb担当者.Visible = False
            .MyBtn居宅.Visible = True
            .MyBtn予防.Visible = True
            .lbl担当者.Visible = False

            .chk無効.Visible = True
            .MyNameList1.Visible = True
            .chk被保証要確認者.Visible = True

            .lblサービス種類.Left = .lbl担当者.Left
            .cmbサービス種類.Left = .cmb担当者.Left

            .lbl入所区分.Location = New Point(.lbl担当者.Left, .lblサービス種類.Top)
            .cmb入所区分.Location = New Point(.cmb基準年月.Left, .cmbサービス種類.Top)
            .lbl入所区分.Visible = True
            .cmb入所区分.Visible = True

            ' Passing 指定なし as the skip value means the list is renewed here only when the combo
            ' currently holds some other 入所区分.
            FilterBy入所区分(.cmb入所区分, en.入所区分.指定なし)

        End With
    End Sub


    ''' <summary>
    ''' AndAlso binds tighter than OrElse. A user therefore needs checking when the 申請区分 is empty
    ''' and the user is not 自立, or the 区分 contains "中", or it starts with "N". A non-自立 user is also
    ''' flagged when the card has no end date or ends before the base month end.
    ''' </summary>
    Public Function Is被保険者証_要確認利用者(ByVal rd As cCashRiyosya, ByVal hd As cCashHokensyo) As Boolean
        If "" = hd.SinseiKubun AndAlso Not rd.Is自立 OrElse
            0 < InStr(hd.SinseiKubun, "中") OrElse
            "N" = Mid(hd.SinseiKubun, 1, 1) Then
            Return True
        End If

        ' The base defaults to today and moves to the end of the selected list month only when
        ' this tab uses a month and 指定なし is not chosen.
        Dim 基準月末 As Date = DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False)))
        If Is基準年月あり_利用者リスト() AndAlso Not 利用者リスト_基準年月指定なし Then
            基準月末 = fc.d日付関係.西暦YM_Int2Date月末(Selected基準年月)
        End If
        If Not rd.Is自立 AndAlso (mAdo.isNullDate(hd.syuryoBi(False)) OrElse DateJp.CDate(fc.d日付関係.西暦YMD(hd.syuryoBi(False))) < 基準月末) Then Return True

        Return False
    End Function


    ''' <summary>
    ''' A month selector applies on the facility plan and result tabs and on the 食事_入浴 sheet, and
    ''' also wherever the today-or-month choice is offered.
    ''' </summary>
    Public Function Is基準年月あり_利用者リスト() As Boolean
        If MajorNo = en.タブボタン_番号.施設予定管理 OrElse
            (MajorNo = en.タブボタン_番号.施設日常業務 AndAlso MinorNo = en.タブシート_番号.施設日常業務_食事_入浴) OrElse
            MajorNo = en.タブボタン_番号.施設実績管理 Then
            Return True
        Else
            If Is本日Or基準年月_利用者リスト() Then Return True
            Return False
        End If
    End Function

    ''' <summary>
    ''' Tabs that offer the "today or chosen month" choice; the 月間個人予定 sheet is the one 施設予定管理 sheet
    ''' excluded.
    ''' </summary>
    Public Function Is本日Or基準年月_利用者リスト() As Boolean
        If MajorNo = en.タブボタン_番号.利用者情報 Then
            Return True
        ElseIf MajorNo = en.タブボタン_番号.施設サービス計画 Then
            Return True
        ElseIf MajorNo = en.タブボタン_番号.施設予定管理 Then
            Return MinorNo <> en.タブシート_番号.施設予定管理_月間個人予定
        ElseIf MajorNo = en.タブボタン_番号.施設日常業務 Then
            Return True
        Else
            Return False
        End If

    End Function

    Private Function edit利用者情報ツールチップ(i利用者キャッシュ_データ As cCashRiyosya, Optional ByVal i基準年月YYYYMM_Int As Integer = 0) As String
        Dim result As String = ""
        With i利用者キャッシュ_データ
            Dim str備考 As String = Mid(fc.s文字関係.Mid_指定文字直前まで(fc.s文字関係.DecodeChar(.備考, True),
                                                    vbNewLine), 1, 8)
            result += StrConv(.simei & " " & str備考, VbStrConv.Wide)

            result += vbCr & .simeiKana & "(" & .PK_Key & ")"

            Dim str被保険者証 As String = ""
            Dim obj保険者 As cCashHokensyo = .GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date月末(i基準年月YYYYMM_Int), False, "")
            ' With no card for the month, a far-future lookup finds the latest card, if any, and
            ' shows its period as outside validity; otherwise the line reads 被保険者証なし.
            If obj保険者.HihoNo = "" Then
                str被保険者証 = "(被保険者証なし)"
                obj保険者 = .GetHokensyoInf(#12/31/2099#, False, "")
                If obj保険者.HihoNo <> "" Then
                    str被保険者証 = "◆有効期間外の被保険者証 ( " & fc.d日付関係.和暦YMD(obj保険者.hyojiKaisiBi, False) &
                                        " ～ " & fc.d日付関係.和暦YMD(obj保険者.syuryoBi(False), False) & " )"
                End If
            Else
                Dim objデータ_保険者 As cデータ_保険者 = mCashManager.Get保険者情報(obj保険者.HokensyaNo)
                ' When the insurer is not found in the cache, the insurance line is left empty.
                If objデータ_保険者 IsNot Nothing Then
                    str被保険者証 = obj保険者.HokensyaNo & "(" & objデータ_保険者.保険者名 &
                                    ") 被保番号：" & obj保険者.HihoNo
                End If
            End If
            result += vbCr & str被保険者証

        End With

        Return result
    End Function


    ''' <summary>
    ''' Paint callback for one list row, with Index pointing into RiyosyaList. Header rows are drawn
    ''' as a grey band. User rows get a status colour, the name, extra columns from the helper
    ''' modules, and a tooltip.
    ''' </summary>
    Public Sub Disp行情報(ByVal sender As MyButton,
                             ByVal Index As Integer, ByVal g As Graphics, ByVal Status As FCLib.en.ボタン_表示状態, ByRef cd As cComboData, ByRef isNoDisp As Boolean)
        isNoDisp = True
        sender._Myツールチップ = ""

        ' Header keys look like vbTab + "あ行 2名". The text is split at the first space, so "あ行 " is
        ' drawn at x=10 and " 2名" at x=60. A key with no kana, i.e. vbTab + "行", is shown as その他.
        If Mid(cd.内部キー, 1, 1) = vbTab Then
            isNoDisp = True
            Dim txt As String = Mid(cd.内部キー, 2)
            If Mid(txt, 1, 1) = "行" Then
                txt = "その他" & Mid(txt, 2)
            End If
            Dim subtxt As String = ""
            If InStr(txt, " ") > 0 Then
                subtxt = Mid(txt, InStr(txt, " "))
                txt = Mid(txt, 1, InStr(txt, " "))
            End If

            fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height - 1,
                                                Color.FromArgb(212, 216, 220),
                                                Color.FromArgb(228, 230, 233))
            fc.gグラフィック関係.draw直線(g, 0, sender.Height - 1, sender.Width, sender.Height - 1, Color.FromArgb(0, 153, 255), 1)
            fc.gグラフィック関係.draw文字列(g, 10, 2, txt, Color.Black, "ＭＳ ゴシック", 9, True)
            fc.gグラフィック関係.draw文字列(g, 60, 2, subtxt, Color.Black, "ＭＳ ゴシック", 9, False)
        Else
            Dim rd As cCashRiyosya = RiyosyaList(Index)
            If rd Is Nothing OrElse rd.PK_Key = "" Then Exit Sub

            Dim hd基本 As cCashHokensyo = rd.GetHokensyoInf(#12/31/2099#, False, "")

            Dim str住所地特例 As String = rd.システム当月_KohiSeido
            Dim str負担限度額認定 As String = rd.システム当月_FutanSeido

            Dim 基準月末Original As Date = DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False)))
            Dim 基準月末 As Date = Nothing

            Dim hd基準年月 As cCashHokensyo = Nothing
            ' When a month is in use and chosen, its month end becomes the reference date; if the
            ' user has no card for it, the far-future card is used instead. Painting also forces
            ' the month controls visible and hides the date-order checkbox.
            If Is基準年月あり_利用者リスト() Then
                If Selected基準年月 > 0 AndAlso Not 利用者リスト_基準年月指定なし Then
                    基準月末 = fc.d日付関係.月末(Selected基準年月)
                    基準月末Original = 基準月末
                End If

                hd基準年月 = rd.GetHokensyoInf(基準月末, False, "")
                If "" = hd基準年月.HihoNo Then
                    hd基準年月 = hd基本
                End If
                With 利用者リストForm
                    .lbl基準年月.Visible = True
                    .cmb基準年月.Visible = True
                    .chk日付順.Visible = False
                End With
            Else
                基準月末 = fc.d日付関係.月末(fc.d日付関係.当日(False))
                hd基準年月 = rd.GetHokensyoInf(基準月末, False, "")
                If "" = hd基準年月.更新キー Then
                    hd基準年月 = rd.GetHokensyoInf(#12/31/2099#, False, "")
                End If

                With 利用者リストForm
                    If Isサービス計画書_全般() Or (MajorNo = en.タブボタン_番号.利用者情報 AndAlso MinorNo = en.タブシート_番号.利用者情報_被保) Then

                        With .chk日付順
                            .Visible = True
                            .Left = 利用者リストForm.lbl基準年月.Left
                            .Top = 利用者リストForm.lbl基準年月.Top
                            If Isサービス計画書_全般() Then
                                .Text = "計画書作成日順"
                            Else
                                .Text = "終了日順"
                            End If
                        End With
                        If Isサービス計画書_全般() Then
                            .chk被保証要確認者.Visible = False
                        Else
                            .chk被保証要確認者.Visible = True
                        End If

                    Else
                        .chk日付順.Visible = False
                        .chk被保証要確認者.Visible = True
                    End If

                End With
            End If

            Dim 背景色 As Color = Color.White
            Dim 文字色 As Color = Color.Black
            Dim useStatus As FCLib.en.ボタン_表示状態 = Status
            ' The row just accepted by the Clicking step is drawn as selected even before the list
            ' control moves its own index.
            If mClick直前の利用者Key = cd.内部キー Then
                useStatus = FCLib.en.ボタン_表示状態.選択状態
            End If
            Select Case useStatus
                Case FCLib.en.ボタン_表示状態.通常状態
                    If hd基準年月.IsTajigyosyo Then
                        背景色 = PropIni.Get他事業所_背景色()
                    End If
                Case FCLib.en.ボタン_表示状態.選択状態
                    背景色 = Color.FromArgb(192, 192, 192)
                    文字色 = Color.White
                Case FCLib.en.ボタン_表示状態.仮選択状態
                    背景色 = Color.FromArgb(209, 234, 252)
            End Select
            fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, 背景色, 背景色, 1)

            Dim y As Integer = 2
            Dim strColor As Color = Color.Black
            ' Name colour switches to the 予防 colour only when a record was found, and the record
            ' is 予防 or has no 被保番号 while the latest card is 予防.
            If "" <> hd基準年月.更新キー Then
                If hd基準年月.IsYobo OrElse
                    ("" = hd基準年月.HihoNo AndAlso hd基本.IsYobo) Then
                    strColor = PropIni.Get介護予防_文字色()
                End If
            End If
            fc.gグラフィック関係.draw文字列(g, 2, y, fc.s文字関係.Mid_半角文字数指定(rd.simei, 15, True), strColor, "ＭＳ ゴシック", 9, False)

            ' The second helper draws the extra columns only when the first helper reports that it
            ' did not handle the row.
            If Not m利用者リスト_大信田担当分.利用者リスト_Extra表示処理(rd, hd基準年月, g, sender.Width, sender.Height, Status,
                                                        str住所地特例, str負担限度額認定, 基準月末Original) Then
                m利用者リスト_島村担当分.利用者リスト_Extra表示処理(rd, g, sender.Width, sender.Height, Status)
            End If

            ' The tooltip uses the accepted combo month when there is one and the current month
            ' otherwise.
            Dim i基準年月 As Integer = fc.d日付関係.西暦YM_Int(fc.d日付関係.当日(False))
            If Not m選択済_基準年月データ Is Nothing AndAlso Not m選択済_基準年月データ.内部キー Is Nothing Then
                i基準年月 = fc.d日付関係.西暦YM_Int(DateJp.CDate(m選択済_基準年月データ.内部キー))
            End If

            sender._Myツールチップ = edit利用者情報ツールチップ(rd, i基準年月)
        End If

    End Sub

    ''' <summary>
    ''' Wires every option control once the form exists. Only the month combo is detached before
    ''' attaching, so the other handlers are added again on each call.
    ''' </summary>
    Public Sub AddHandlerSub_利用者リストForm()
        addHandler_cmb基準年月Click()
        AddHandler 利用者リストForm.MyNameList1._MyClicking, AddressOf 利用者リストForm_MyClicking
        AddHandler 利用者リストForm.MyNameList1._MyClick, AddressOf 利用者リストForm_MyClick
        AddHandler 利用者リストForm.MyNameList1._MySelectYomi, AddressOf 利用者リストForm_MySelectYomi
        AddHandler 利用者リストForm.MyBtn居宅._MyClicking, AddressOf 利用者リストForm_居宅ボタン_Clicking
        AddHandler 利用者リストForm.MyBtn予防._MyClicking, AddressOf 利用者リストForm_予防ボタン_Clicking
        AddHandler 利用者リストForm.chk無効.Click, AddressOf 利用者リストForm_無効_Click
        AddHandler 利用者リストForm.chk日付順.Click, AddressOf 利用者リストForm_作成日順_Click
        AddHandler 利用者リストForm.cmb担当者.SelectedIndexChanged, AddressOf 利用者リストForm_担当者_Click
        AddHandler 利用者リストForm.cmbサービス種類.SelectedIndexChanged, AddressOf 利用者リストForm_cmbサービス種類_Click
        AddHandler 利用者リストForm.cmb入所区分.SelectedIndexChanged, AddressOf 利用者リストForm_cmb入所区分_SelectedIndexChanged
        AddHandler 利用者リストForm.chk被保証要確認者.Click, AddressOf 利用者リストForm_被保証要確認者_Click
        AddHandler 利用者リストForm.chk本日.Click, AddressOf 利用者リストForm_本日_Click
    End Sub
    ''' <summary>
    ''' Month combo change. The client may veto it through カテゴリ別共通リスト_Clicking; the previous item is
    ''' then restored with the handler detached so the restore does not re-enter. A Nothing key
    ''' marks 指定なし. A real month that differs from the option month, or that follows 指定なし, reloads
    ''' the per-month cached data before the list is renewed.
    ''' </summary>
    Private Sub 利用者リストForm_基準年月_Click(sender As Object, e As EventArgs)
        Dim cmb As ComboBox = CType(sender, ComboBox)
        If mIs強制クリックイベント = False AndAlso (cmb.Visible = False Or cmb.SelectedIndex < 0) Then
            Exit Sub
        End If

        Dim boolKeep As Boolean = False

        If Not クライアントClass Is Nothing Then
            クライアントClass.カテゴリ別共通リスト_Clicking(boolKeep)
            If boolKeep Then
                removeHandler_cmb基準年月Click()
                If m選択済_基準年月データ Is Nothing Then
                    cmb.SelectedItem = m既定_基準年月データ
                Else
                    cmb.SelectedItem = m選択済_基準年月データ
                End If

                addHandler_cmb基準年月Click()
                Exit Sub
            End If
        End If

        m選択済_基準年月データ = CType(cmb.SelectedItem, cComboData)

        If m選択済_基準年月データ.内部キー Is Nothing Then
            利用者リスト_基準年月指定なし = True
            RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
            Exit Sub
        End If
        Dim oldフラグ As Boolean = 利用者リスト_基準年月指定なし
        利用者リスト_基準年月指定なし = False

        Dim 基準年月 As Date = DateJp.CDate(m選択済_基準年月データ.内部キー)

        If oldフラグ OrElse 基準年月 <> RiyosyaListOptionNengetu Then
            RiyosyaListOptionNengetu = 基準年月
            Selected基準年月 = fc.d日付関係.西暦YM_Int(DateJp.CDate(m選択済_基準年月データ.内部キー))
            Selected付帯サービス_基準年月日 = RiyosyaListOptionNengetu

            ' The four loaders refresh the month-dependent parts of every cached user, so they
            ' must run before RenewRiyosyaList filters on them.
            Dim cnt(0) As Integer
            cCashRiyosya.LoadData_Kohi(fc.AdoObj_Upd, cnt, mCashManager.mRiyosya)
            cCashRiyosya.LoadData_Futan(fc.AdoObj_Upd, cnt, mCashManager.mRiyosya)
            cCashRiyosya.LoadData_プランと実績状態(fc.AdoObj_Upd, cnt, mCashManager.mRiyosya)
            cCashRiyosya.LoadData_付帯サービスと担当者情報(fc.AdoObj_Upd, cnt, mCashManager.mRiyosya)

            RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
        End If

    End Sub

    ''' <summary>
    ''' An empty key is the (全員) item and clears the staff filter; the list is renewed only when the
    ''' ID changes.
    ''' </summary>
    Private Sub 利用者リストForm_担当者_Click(sender As Object, e As EventArgs)
        Dim cmb As ComboBox = CType(sender, ComboBox)
        If cmb.Visible = False Or cmb.SelectedIndex < 0 Then Exit Sub

        Dim cd As cComboData = CType(cmb.SelectedItem, cComboData)
        Dim 担当者ID As String = cd.内部キー
        If 担当者ID <> RiyosyaListOptionTanto Then
            RiyosyaListOptionTanto = 担当者ID
            RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
        End If
    End Sub

    ''' <summary>
    ''' An empty key clears the service-type filter; otherwise make利用者リスト converts the key to an
    ''' integer index into 対象_サービス種類.
    ''' </summary>
    Private Sub 利用者リストForm_cmbサービス種類_Click(sender As Object, e As EventArgs)
        Dim cmb As ComboBox = CType(sender, ComboBox)
        If cmb.Visible = False Or cmb.SelectedIndex < 0 Then Exit Sub

        Dim cd As cComboData = CType(cmb.SelectedItem, cComboData)
        Dim サービス種類 As String = cd.内部キー
        If サービス種類 <> 利用者リストサービス種類 Then
            利用者リストサービス種類 = サービス種類
            RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
        End If
    End Sub

    ''' <summary>
    ''' Passes the current value as the skip value, so the list renews only when the selection
    ''' actually changes.
    ''' </summary>
    Private Sub 利用者リストForm_cmb入所区分_SelectedIndexChanged(sender As Object, e As EventArgs)
        FilterBy入所区分(CType(sender, ComboBox), 利用者リスト入所区分)
    End Sub

    Private Sub FilterBy入所区分(cmb入所区分 As ComboBox,
                                ByVal skip入所区分 As en.入所区分)
        If cmb入所区分.Visible = False Or cmb入所区分.SelectedIndex < 0 Then Exit Sub

        ' SelectedValue is the Key of the bound KeyValuePair, i.e. the 入所区分 enum value.
        Dim 入所区分 As en.入所区分 = DirectCast(cmb入所区分.SelectedValue, en.入所区分)
        If 入所区分 <> skip入所区分 Then
            利用者リスト入所区分 = 入所区分
            RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
        End If
    End Sub

    Dim 利用者リスト入所区分 As en.入所区分

    Private 利用者リスト_基準年月指定なし As Boolean
    Private 利用者リスト_被保険者証要確認者 As Boolean
    Private 利用者リスト_本日 As Boolean

    ''' <summary>
    ''' Toggles the filter that keeps only users Is被保険者証_要確認利用者 flags; it does nothing when the box
    ''' is hidden or the state has not changed.
    ''' </summary>
    Public Sub 利用者リストForm_被保証要確認者_Click(sender As Object, e As EventArgs)
        Dim chk As CheckBox = CType(sender, CheckBox)
        If Not chk.Visible Then Exit Sub

        Dim checked As Boolean = chk.Checked
        If checked = 利用者リスト_被保険者証要確認者 Then Exit Sub

        利用者リスト_被保険者証要確認者 = checked
        RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
    End Sub

    ''' <summary>
    ''' Locks the month combo while today mode is checked. The lock is updated even when the state
    ''' has not changed, but the list is renewed only on a change.
    ''' </summary>
    Public Sub 利用者リストForm_本日_Click(sender As Object, e As EventArgs)
        Dim chk As CheckBox = CType(sender, CheckBox)
        If Not chk.Visible Then Exit Sub

        Dim checked As Boolean = chk.Checked
        利用者リストForm.cmb基準年月.Enabled = Not checked

        If checked = 利用者リスト_本日 Then Exit Sub

        利用者リスト_本日 = checked
        RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
    End Sub
    ''' <summary>
    ''' A checked 無効 box means RiyosyaListOptionYuko = False, so the list shows users whose IsYuko
    ''' is False.
    ''' </summary>
    Public Sub 利用者リストForm_無効_Click(sender As Object, e As EventArgs)
        Dim chk As CheckBox = CType(sender, CheckBox)
        If Not chk.Visible Then Exit Sub

        Dim checkedを反転 As Boolean = Not chk.Checked
        If checkedを反転 = RiyosyaListOptionYuko Then Exit Sub

        RiyosyaListOptionYuko = checkedを反転
        RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
    End Sub

    ''' <summary>
    ''' Keeps the option field in step with the box; make利用者リスト itself reads chk日付順.Checked to
    ''' decide on date ordering.
    ''' </summary>
    Public Sub 利用者リストForm_作成日順_Click(sender As Object, e As EventArgs)
        Dim chk As CheckBox = CType(sender, CheckBox)
        If Not chk.Visible Then Exit Sub

        Dim checkedを反転 As Boolean = Not chk.Checked
        If checkedを反転 = RiyosyaListOptionSakuseibiJun Then Exit Sub

        RiyosyaListOptionSakuseibiJun = checkedを反転
        RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
    End Sub

    ''' <summary>
    ''' Clears both the pending and committed selection keys as well as the control's index.
    ''' </summary>
    Public Sub UnSelectRiyosyaList()
        If 利用者リストForm Is Nothing Then Exit Sub

        mClick直前の利用者Key = ""
        Selected利用者Key = ""
        利用者リストForm.MyNameList1.MySelectList1.ListIndex = -1
    End Sub

    Private mClick直前の利用者Key As String
    Public クリックされようとしているFK_利用者 As String

    ''' <summary>
    ''' Marks a user as selected without a click. The row is highlighted in Disp行情報 through
    ''' mClick直前の利用者Key, and the next RenewRiyosyaList promotes that key to Selected利用者Key.
    ''' </summary>
    Public Sub s_利用者リスト_行を選択(iFK_利用者 As String)
        fc._Assert("" <> iFK_利用者 AndAlso Mid(iFK_利用者, 1, 2) = "KY", "利用者の行選択が不正")
        UnSelectRiyosyaList()
        Selected利用者Key = iFK_利用者
        mClick直前の利用者Key = iFK_利用者
    End Sub

    ''' <summary>
    ''' 列データを再表示(スクロールしない)する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RefreshRiyosyaList()
        ' Reloads each user entry from the cache by key and keeps header rows, so the row order
        ' and count stay the same.
        If 利用者リストForm Is Nothing Then Exit Sub

        Is利用者リストRefresh中 = True

        Dim indexKeep As Integer = 利用者リストForm.MyNameList1.ListIndex
        Dim indexNew As Integer = -1
        For i As Integer = 0 To RiyosyaList.Length - 1
            If RiyosyaList(i) Is Nothing Then Continue For
            If Mid(RiyosyaList(i).PK_Key, 1, 1) = vbTab Then Continue For

            RiyosyaList(i) = mCashManager.Get利用者情報(RiyosyaList(i).PK_Key)
            If "" <> Selected利用者Key Then
                If RiyosyaList(i).PK_Key = Selected利用者Key Then
                    indexNew = i
                End If
            End If
        Next

        ' When the selected user is still at the current index, a repaint is enough. Otherwise the
        ' index is moved, or set to -1 when the selected user is no longer listed.
        If indexNew >= 0 AndAlso indexNew = indexKeep Then
            利用者リストForm.MyNameList1.Refresh()
        Else
            利用者リストForm.MyNameList1.ListIndex = indexNew
        End If

        Is利用者リストRefresh中 = False
    End Sub

    ''' <summary>
    ''' 利用者リストをReNewする
    ''' </summary>
    ''' <param name="isNoUpdate">No_DBアップデート(キャッシュ更新のみ)</param>
    ''' <returns></returns>
    Public Function キャッシュ自動更新(ByVal isNoUpdate As Boolean) As Boolean
        キャッシュ自動更新 = False
        Dim upd_status As FCLib.en.キャッシュ更新状態

        upd_status = mCashManager.IsCash更新あり_利用者情報
        mCashManager.IsCash更新あり_利用者情報 = CType(0, FCLib.en.キャッシュ更新状態)
        Select Case upd_status
            Case FCLib.en.キャッシュ更新状態.DBアップデート
                ' After rebuilding RiyosyaList, a changed length forces a full renew. When the
                ' length is the same, the non-Nothing keys are compared in order with the list
                ' items; any difference also renews, and only an identical order is treated as a
                ' refresh.
                If Not isNoUpdate Then
                    Dim lastNum As Integer = RiyosyaList.Length
                    make利用者リスト()
                    If lastNum <> RiyosyaList.Length Then
                        Debug.Print("自動キャッシュ更新：利用者リストReNew")
                        RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
                    Else
                        Dim boolRide As Boolean = False
                        Dim cnt As Integer = -1
                        Dim i As Integer
                        For i = 0 To RiyosyaList.Length - 1
                            If RiyosyaList(i) Is Nothing Then Continue For

                            cnt += 1
                            If Not 利用者リストForm Is Nothing Then
                                If cnt < 利用者リストForm.MyNameList1.MySelectList1.List.Count AndAlso
                                RiyosyaList(i).PK_Key <> 利用者リストForm.MyNameList1.MySelectList1.List(cnt).内部キー Then
                                    boolRide = True
                                    Exit For
                                End If
                            End If
                        Next
                        If boolRide Then
                            Debug.Print("自動キャッシュ更新：利用者リストRefresh(実はReNew)")
                            RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
                        Else
                            Debug.Print("自動キャッシュ更新：利用者リストRefresh")
                            RefreshRiyosyaList()
                        End If

                        If Not 申込み者リストForm Is Nothing Then
                            Refresh申込み者リスト()
                        End If
                    End If
                End If

                キャッシュ自動更新 = True
            Case FCLib.en.キャッシュ更新状態.ユーザー設定によりアップデート
                If isNoUpdate = False Then
                    RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
                End If
                キャッシュ自動更新 = True
        End Select

    End Function

    ''' <summary>
    ''' キャッシュのReNewおよび利用者リストをReNewする
    ''' </summary>
    ''' <param name="isRenew">すべてReNew</param>
    Public Sub RenewCashAndRiyosyaList(Optional ByVal isRenew As Boolean = False)
        キャッシュ自動更新(isRenew)

        If isRenew Then
            RenewRiyosyaList(isRenew:=isRenew)
        End If
    End Sub


    ''' <summary>
    ''' 利用者リストのReNew および 利用者キーより、利用者リストの選択位置を探して設定する。
    ''' </summary>
    Public Sub RenewRiyosyaList(Optional ByVal iMajorNo As en.タブボタン_番号 = en.タブボタン_番号.非初期化,
                         Optional ByVal iMinorNo As en.タブシート_番号 = en.タブシート_番号.非初期化,
                         Optional ByVal iPageNo As Integer = -1, Optional ByVal isRenew As Boolean = False)
        ' A key accepted by Clicking but not yet committed becomes the selection first, so the
        ' rebuilt list keeps that user selected.
        If mClick直前の利用者Key <> "" Then
            Selected利用者Key = mClick直前の利用者Key
            mClick直前の利用者Key = ""
        End If

        If 利用者リストForm Is Nothing Then Exit Sub
        Dim mn As MyNameList
        mn = 利用者リストForm.MyNameList1
        If mn Is Nothing Then
            MsgBox("MyNameListのインスタンスがNothing")
            If fc._IsDebug() Then Stop
        End If

        ' Only non-negative tab, sheet and page arguments overwrite the current position; callers
        ' that pass the defaults leave it unchanged.
        If iMajorNo >= 0 Then
            MajorNo = iMajorNo
        End If
        If iMinorNo >= 0 Then
            MinorNo = iMinorNo
        End If
        If iPageNo >= 0 Then
            PageNo = iPageNo
        End If

        With mn

            Dim i As Integer
            Dim Index As Integer

            Dim cd As cComboData
            Dim Index_selectedPK_Key As Integer

            make利用者リスト()

            ' An empty control or isRenew clears and re-adds all rows. Otherwise existing rows are
            ' overwritten by index, extra rows are appended, and surplus rows at the end are
            ' deleted.
            If .ListCount() = 0 Or isRenew Then
                isRenew = True
                .ListClear()
            End If

            .BeginUpdate()
            Index = 0 : Index_selectedPK_Key = -1
            Dim ListCount As Integer = .ListCount()

            For Each rd As cCashRiyosya In RiyosyaList
                If rd Is Nothing Then Continue For

                Dim str名前 As String = rd.simei
                Dim objColor_文字 As Color = Color.Black
                Dim str担当者 As String = rd.TantosyaSimei
                Dim objColor_枠 As Color = Get背景色と枠色(MajorNo)
                ' Each row stores only the key and at most the first 8 characters of the name;
                ' Disp行情報 draws the real content from RiyosyaList at the same index.
                cd = New cComboData(" ", rd.PK_Key)
                cd.表示テキスト情報 = New List(Of cComboData.ComboTextItem)
                Dim ct As New cComboData.ComboTextItem
                ct.表示位置 = 2
                ct.表示色 = objColor_文字
                ct.表示テキスト = String.Format("{0} {1}", "", Mid(str名前, 1, 8))
                cd.表示テキスト情報.Add(ct)
                If isRenew Or Index >= ListCount Then
                    .ListAdd(cd)
                Else
                    .ListUpd(Index, cd)
                End If
                If rd.PK_Key = Selected利用者Key Then Index_selectedPK_Key = Index
                Index += 1
            Next

            If UBound(RiyosyaList) - 1 < .ListCount() Then
                For i = .ListCount() - 1 To Index Step -1
                    .ListDel(i)
                Next i

            End If

            .EndUpdate()

            ' The list index is set only on a full renew; an in-place update keeps whatever index
            ' the control already has.
            If isRenew Then
                If Index_selectedPK_Key >= 0 Then
                    .ListIndex = Index_selectedPK_Key
                End If
            End If

        End With
    End Sub

    ''' <summary>
    ''' 必要なReNewなら、True 必要なし(実質Refresh)なら、 False
    ''' </summary>
    ''' <param name="isRenew"></param>
    ''' <returns></returns>
    Private Function isNeedRenew(ByVal isRenew As Boolean) As Boolean
        Dim resultFalse As Boolean = False
        If isRenew Then resultFalse = True

        If RiyosyaListOptionYomi <> oldRiyosyaListOptionYomi Or
            RiyosyaListOptionTanto <> oldRiyosyaListOptionTanto Or
            利用者リストサービス種類 <> old利用者リストサービス種類 Or
            RiyosyaListOptionNengetu <> oldRiyosyaListOptionNengetu Or
            RiyosyaListOptionKyotakuYobo <> oldRiyosyaListOptionKyotakuYobo Or
            RiyosyaListOptionSakuseibiJun <> oldRiyosyaListOptionSakuseibiJun Or
            RiyosyaListOptionYuko <> oldRiyosyaListOptionYuko Then
            resultFalse = True
        End If
        oldRiyosyaListOptionYomi = RiyosyaListOptionYomi
        oldRiyosyaListOptionTanto = RiyosyaListOptionTanto
        old利用者リストサービス種類 = 利用者リストサービス種類
        oldRiyosyaListOptionNengetu = RiyosyaListOptionNengetu
        oldRiyosyaListOptionKyotakuYobo = RiyosyaListOptionKyotakuYobo
        oldRiyosyaListOptionSakuseibiJun = RiyosyaListOptionSakuseibiJun
        oldRiyosyaListOptionYuko = RiyosyaListOptionYuko

        Return resultFalse
    End Function

    ''' <summary>
    ''' Rebuilds RiyosyaList from the cache through the active filters. Slots are sized for every
    ''' user plus header rows, with 11 spare when all kana rows are shown, and unused slots are
    ''' trimmed at the end. The first filter that fails decides exclusion, and the service-type
    ''' filter applies only to users flagged for at least one of the listed service types.
    ''' </summary>
    Private Sub make利用者リスト()
        If mCashManager.mRiyosya Is Nothing Then
            ReDim RiyosyaList(-1)
            Exit Sub
        End If

        ReDim RiyosyaList(UBound(mCashManager.mRiyosya) + 2)
        If 1 = RiyosyaListOptionYomi Then
            ReDim RiyosyaList(UBound(mCashManager.mRiyosya) + 11)
        End If

        Dim ct As Integer = -1
        Dim i As Integer
        Dim isOK利用者 As Boolean
        Dim isOK利用者_Subset行(11) As Boolean
        Dim findYomiIndex As Integer
        Dim ListYomi_All() As String = {"" _
                                        , "あいうえお" _
                                        , "かきくけこがぎぐげご" _
                                        , "さしすせそざじずぜぞ" _
                                        , "たちつてとだぢづでど" _
                                        , "なにぬねの" _
                                        , "はひふへほばびぶべぼぱぴぷぺぽ" _
                                        , "まみむめも" _
                                        , "やゆよ" _
                                        , "らりるれろ" _
                                        , "わをん"
                                        }

        Dim is計画書共通リスト順が有効 As Boolean = False
        If MajorNo = en.タブボタン_番号.利用者情報 AndAlso MinorNo = en.タブシート_番号.利用者情報_被保 AndAlso 利用者リストForm.chk日付順.Checked Then
            is計画書共通リスト順が有効 = True
        End If
        If Isサービス計画書_全般() AndAlso 利用者リストForm.chk日付順.Checked Then
            is計画書共通リスト順が有効 = True
        End If

        Dim objKey_入所区分 As List(Of String) = Nothing
        Dim objKey_ListSort As List(Of String) = Nothing

        ' The 入所区分 key sets are based on today unless this tab uses a month and today mode is off.
        Dim is本日基準 As Boolean = Not (Is基準年月あり_利用者リスト() AndAlso Not 利用者リスト_本日)
        cCashRiyosya.Get入所区分別利用者Keys(is本日基準,
                                           利用者リスト_基準年月指定なし,
                                           objKey_入所区分, objKey_ListSort)

        RiyosyaList全利用者数 = 0
        findYomiIndex = 0
        For i = 0 To mCashManager.mRiyosya.Length - 1
            Dim rd As cCashRiyosya = mCashManager.mRiyosya(i)
            If rd Is Nothing OrElse rd.PK_Key = "" Then Continue For

            ' The kana row index comes from the first kana character of KanaSei, converted to
            ' hiragana and searched in rows 10 down to 1. If no row matches, the loop ends at 0
            ' and the user goes to row 11. For example, "ガ" becomes "が", which is found in row 2
            ' (か row).
            For findYomiIndex = 10 To 1 Step -1
                If "" <> Mid(rd.KanaSei, 1, 1) AndAlso InStr(ListYomi_All(findYomiIndex), fc.s文字関係.To全角ひらがな(Mid(rd.KanaSei, 1, 1))) > 0 Then
                    Exit For
                End If
            Next
            If findYomiIndex = 0 Then findYomiIndex = 11

            ' On the schedule tabs, the main staff member of the plan or result replaces the
            ' user's own staff ID for the staff filter when one is set.
            Dim tantosyaId As String = rd.TantosyaId
            If MajorNo = en.タブボタン_番号.月間スケジュール AndAlso
                rd.プランメインの担当者ID <> "" Then
                tantosyaId = rd.プランメインの担当者ID
            End If
            If MajorNo = en.タブボタン_番号.スケジュール実績 AndAlso
                rd.実績メインの担当者ID <> "" Then
                tantosyaId = rd.実績メインの担当者ID
            End If

            Dim 行を出力する As Boolean = rd.対象_サービス種類(0) OrElse
                rd.対象_サービス種類(11) OrElse
                rd.対象_サービス種類(12) OrElse
                rd.対象_サービス種類(13) OrElse
                rd.対象_サービス種類(14) OrElse
                rd.対象_サービス種類(15) OrElse
                rd.対象_サービス種類(16) OrElse
                rd.対象_サービス種類(17) OrElse
                rd.対象_サービス種類(21) OrElse
                rd.対象_サービス種類(22) OrElse
                rd.対象_サービス種類(31) OrElse
                rd.対象_サービス種類(71) OrElse
                rd.対象_サービス種類(72) OrElse
                rd.対象_サービス種類(51) OrElse
                rd.対象_サービス種類(54) OrElse
                rd.対象_サービス種類(52) OrElse
                rd.対象_サービス種類(32) OrElse
                rd.対象_サービス種類(fc_.特定施設版_サービス種類) OrElse
                rd.対象_サービス種類(38) OrElse
                rd.対象_サービス種類(27) OrElse
                rd.対象_サービス種類(28)

            isOK利用者 = True

            Dim hd基準年月 As cCashHokensyo = Nothing
            ' The TOP and 利用者情報 tabs classify users by their latest card. Other tabs use the
            ' option month and fall back to the latest card when that month's card lacks a 被保番号 or
            ' 事業所番号.
            If en.タブボタン_番号.TOP画面 = MajorNo Or en.タブボタン_番号.利用者情報 = MajorNo Then
                '現在における保険情報による区分で表示
                hd基準年月 = rd.GetHokensyoInf(#12/31/2099#, False, "")
            Else
                hd基準年月 = rd.GetHokensyoInf(RiyosyaListOptionNengetu, False, "")
                If "" = hd基準年月.HihoNo OrElse "" = hd基準年月.SiteiJigyosyoNo43_Jno Then
                    '基準年月による保険情報が不備なら、現在における保険情報による区分で表示
                    hd基準年月 = rd.GetHokensyoInf(#12/31/2099#, False, "")
                End If
            End If

            If rd.IsYuko <> RiyosyaListOptionYuko Then
                isOK利用者 = False
            ElseIf RiyosyaListOptionTanto <> "" AndAlso tantosyaId <> RiyosyaListOptionTanto Then
                isOK利用者 = False
            ElseIf "" <> 利用者リストサービス種類 AndAlso 行を出力する AndAlso Not rd.対象_サービス種類(fc.ToInt(利用者リストサービス種類, False)) Then
                isOK利用者 = False
            ElseIf 利用者リスト入所区分 = en.入所区分.入所 AndAlso Not objKey_入所区分.Contains(rd.PK_Key) Then
                isOK利用者 = False
            ElseIf 利用者リスト入所区分 = en.入所区分.ショート AndAlso Not objKey_ListSort.Contains(rd.PK_Key) Then
                isOK利用者 = False
            ElseIf 利用者リスト入所区分 = en.入所区分.未入所 AndAlso
                (objKey_入所区分.Contains(rd.PK_Key) OrElse objKey_ListSort.Contains(rd.PK_Key)) Then
                isOK利用者 = False
            ElseIf 利用者リスト入所区分 = en.入所区分.入所Orショート AndAlso
                Not (objKey_入所区分.Contains(rd.PK_Key) OrElse objKey_ListSort.Contains(rd.PK_Key)) Then
                isOK利用者 = False
            ElseIf RiyosyaListOptionKyotakuYobo = 1 AndAlso hd基準年月.IsYobo Then
                isOK利用者 = False
            ElseIf RiyosyaListOptionKyotakuYobo = 2 AndAlso Not hd基準年月.IsYobo Then
                isOK利用者 = False
            End If
            If 利用者リスト_被保険者証要確認者 Then
                If Not Is被保険者証_要確認利用者(rd, hd基準年月) Then isOK利用者 = False
            End If
            If isOK利用者 Then
                RiyosyaList全利用者数 += 1
            End If
            ' Row filter: with option n greater than 1, only users in kana row n - 1 remain. For
            ' example, option 3 keeps the か row (index 2).
            If 1 < RiyosyaListOptionYomi Then   '行選択の場合
                If findYomiIndex <= 0 OrElse
                        Not (RiyosyaListOptionYomi = 1 Or
                            findYomiIndex = RiyosyaListOptionYomi - 1) Then
                    isOK利用者 = False
                End If
            End If

            If isOK利用者 Then

                ' The first user accepted in a kana row triggers header insertion. When all rows
                ' are shown, headers for that row and any earlier rows not yet emitted are
                ' inserted, so an empty row still gets a header; in single-row mode only that
                ' row's header is added.
                If is計画書共通リスト順が有効 = False Then
                    If isOK利用者_Subset行(findYomiIndex) = False Then
                        Dim rdN As New cCashRiyosya
                        Dim iStartYomi_All As Integer = 1   '計画書共通リスト順が無効で、あかさた順している時の「すべて」行は、「あ」行から。
                        If 1 = RiyosyaListOptionYomi Then
                            iStartYomi_All = 1
                        Else
                            iStartYomi_All = findYomiIndex
                        End If
                        For iRow As Integer = iStartYomi_All To findYomiIndex
                            If isOK利用者_Subset行(iRow) = False Then
                                isOK利用者_Subset行(iRow) = True
                                ct += 1
                                rdN = New cCashRiyosya
                                rdN.PK_Key = vbTab & Mid("あかさたなはまやらわ", iRow, 1) & "行"
                                RiyosyaList(ct) = rdN
                            End If
                        Next

                    End If
                End If
                ct += 1
                rd.YomiIndex = findYomiIndex
                RiyosyaList(ct) = rd
            End If
        Next

        ' Date order sorts RiyosyaList by a parallel string key array. On the 被保 sheet, the key is
        ' the card end date as days from a fixed base, padded to 10 digits so string order matches
        ' numeric order. Past end dates get 9999999990 and open-ended cards get 9999999999, so
        ' they sort after current ones. No header rows exist in this mode.
        If is計画書共通リスト順が有効 Then
            ReDim Preserve RiyosyaList(ct)
            Dim arrayString(UBound(RiyosyaList)) As String
            For i = 0 To RiyosyaList.Length - 1
                If RiyosyaList(i) Is Nothing Then Continue For
                If Isサービス計画書_全般() Then
                    arrayString(i) = m利用者リスト_島村担当分.brivariaMakeKeyList(MajorNo, RiyosyaList(i))
                ElseIf MajorNo = en.タブボタン_番号.利用者情報 AndAlso MinorNo = en.タブシート_番号.利用者情報_被保 Then
                    Dim hd終了日の為 As cCashHokensyo = RiyosyaList(i).GetHokensyoInf(#12/31/2099#, False, "")
                    If mAdo.isNullDate(hd終了日の為.syuryoBi(False)) Then
                        arrayString(i) = "9999999999"
                    Else
                        Dim lngDiff As Long = DateDiff(DateInterval.Day, DateJp.CDate("1900/1/1"), hd終了日の為.syuryoBi(False))
                        If hd終了日の為.syuryoBi(False) < fc.d日付関係.当日(False) Then
                            lngDiff = 9999999990L
                        End If

                        arrayString(i) = Format(lngDiff, "0000000000")
                    End If

                End If
            Next
            Array.Sort(arrayString, RiyosyaList)
        Else
            ' In all-rows mode, headers for kana rows that had no users are appended after every
            ' listed user.
            If 1 = RiyosyaListOptionYomi Then
                For iRow As Integer = 1 To isOK利用者_Subset行.Length - 1
                    If isOK利用者_Subset行(iRow) = False Then
                        ct += 1
                        Dim rdN As New cCashRiyosya
                        rdN.PK_Key = vbTab & Mid("あかさたなはまやらわ", iRow, 1) & "行"
                        RiyosyaList(ct) = rdN
                    End If
                Next
            End If
        End If


        ReDim Preserve RiyosyaList(ct)

        ' Walking from the end, users are counted until a header is reached; the count is then
        ' appended to that header and reset. For example, [あ, u, u, か, u] gives か " 1名" and あ "
        ' 2名", and a header with no users after it gets " 0名".
        ct = 0
        For i = UBound(RiyosyaList) To 0 Step -1
            If RiyosyaList(i) Is Nothing Then Continue For

            If Mid(RiyosyaList(i).PK_Key, 1, 1) = vbTab Then
                RiyosyaList(i).PK_Key &= " " & ct & "名"
                ct = 0
            Else
                ct += 1
            End If
        Next

    End Sub

    ''' <summary>
    ''' Draws the gradient header band with a 2-pixel strip of the surface colour at the bottom; the
    ''' second helper draws only when the first helper reports that it did not handle the header.
    ''' </summary>
    Public Sub 利用者リスト_ヘッダ描画(sender As My3Dパネル, g As Graphics, i表面色 As Color)
        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height,
                                                Color.FromArgb(212, 216, 220),
                                                Color.FromArgb(228, 230, 233))
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, sender.Height - 2, sender.Width, sender.Height, i表面色, i表面色, 1)


        If Not m利用者リスト_大信田担当分.利用者リスト_ヘッダ表示処理(g, sender.Width, sender.Height, i表面色) Then
            m利用者リスト_島村担当分.利用者リスト_ヘッダ表示処理(g, sender.Width, sender.Height, i表面色)
        End If

    End Sub
    ''' <summary>
    ''' Fills the footer with the surface colour, then lets the helpers draw in the same
    ''' first-or-second order as the header.
    ''' </summary>
    Public Sub 利用者リスト_フッタ描画(sender As My3Dパネル, g As Graphics, i表面色 As Color)
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, i表面色, i表面色, 1)
        If Not m利用者リスト_大信田担当分.利用者リスト_フッタ表示処理(g, sender.Width, sender.Height, i表面色) Then
            m利用者リスト_島村担当分.利用者リスト_フッタ表示処理(g, sender.Width, sender.Height, i表面色)
        End If

    End Sub

    ''' <summary>
    ''' Index 0 is (全員) with an empty key. Only valid staff are added, and the current staff option
    ''' is reselected by its position among the added items. The selection is set only when staff
    ''' data exists; the change handler does nothing when the ID is unchanged.
    ''' </summary>
    Public Sub 利用者リスト_make担当者コンボ(cmb担当者 As ComboBox)
        With cmb担当者
            Dim index As Integer = 0
            .Items.Clear()
            .Items.Add(New cComboData("(全員)", ""))

            If mCashManager.mSyokuinJoho IsNot Nothing Then
                Dim i As Integer = 0
                For Each sy As cデータ_ログイン In mCashManager.mSyokuinJoho
                    If sy Is Nothing Then Continue For
                    If sy.IsYuko Then
                        .Items.Add(New cComboData(sy.Sei & " " & sy.Mei, sy.SyokuinCode))
                        i += 1
                        If sy.SyokuinCode = RiyosyaListOptionTanto Then index = i
                    End If
                Next
                .SelectedIndex = index
            End If

        End With
    End Sub

    Private Sub 利用者リスト_make入所区分コンボ(cmb入所区分 As ComboBox)
        ' Bound through DataSource so that SelectedValue yields the enum Key, which FilterBy入所区分
        ' casts back.
        Dim kv_入所区分 = New KeyValuePair(Of en.入所区分, String)() {
            New KeyValuePair(Of en.入所区分, String)(en.入所区分.指定なし, "（すべて）"),
            New KeyValuePair(Of en.入所区分, String)(en.入所区分.入所Orショート, en.Get入所区分Text(en.入所区分.入所Orショート)),
            New KeyValuePair(Of en.入所区分, String)(en.入所区分.入所, en.Get入所区分Text(en.入所区分.入所)),
            New KeyValuePair(Of en.入所区分, String)(en.入所区分.ショート, en.Get入所区分Text(en.入所区分.ショート)),
            New KeyValuePair(Of en.入所区分, String)(en.入所区分.未入所, en.Get入所区分Text(en.入所区分.未入所))}

        With cmb入所区分
            .ValueMember = "Key"
            .DisplayMember = "Value"
            .DataSource = kv_入所区分
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the month combo from the latest month down to the earliest fixed month, newest
    ''' first. For example, with the default extension of 6 and today k months after the earliest
    ''' month, there are k + 7 month items. The target is this month, or Selected基準年月 when one is
    ''' set; if nothing matches, the earliest month is selected. The handler is detached around
    ''' every programmatic selection.
    ''' </summary>
    Public Sub 利用者リスト_make基準年月コンボ(ByVal cmb基準年月 As ComboBox, Optional ByVal i指定年月日 As Date = Nothing,
                                               Optional ByVal is実績管理 As Boolean = False)

        If mAdo.isNullDate(i指定年月日) Then
            i指定年月日 = fc.d日付関係.月初(fc.d日付関係.当日(False))
        End If
        If 0 < Selected基準年月 Then
            i指定年月日 = fc.d日付関係.西暦YM_Int2Date月初(Selected基準年月)
        End If

        With cmb基準年月
            .Items.Clear()

            ' Tabs with the today-or-month choice get a leading 指定なし item with a Nothing key. On
            ' 利用者情報 the target is cleared, so no month matches and 指定なし stays selected.
            If Is本日Or基準年月_利用者リスト() Then
                .Items.Add(New cComboData("（指定なし）", Nothing))

                If MajorNo = en.タブボタン_番号.利用者情報 Then
                    i指定年月日 = Nothing
                    removeHandler_cmb基準年月Click()
                    cmb基準年月.SelectedIndex = 0
                    addHandler_cmb基準年月Click()
                End If

            End If
            Dim dN月前 As Date = #4/1/2018#
            Dim dCurrent As Date = dN月前
            Dim N月後 As Date
            Dim N月延長 = CInt(IIf(PropIni.IsDebug_各種年月コンボ延長月数 = 0, 6, PropIni.IsDebug_各種年月コンボ延長月数))
            N月後 = fc.d日付関係.月初(fc.d日付関係.翌月または前月(fc.d日付関係.当日(False), N月延長))
            ' For result management under an expired licence, the range ends at the month after
            ' the licence expiry date, but never earlier than the earliest month.
            If is実績管理 AndAlso m認証.Is認証期限切れ_機能制限中 Then
                N月後 = fc.d日付関係.月初(fc.d日付関係.翌月または前月(PropDB.FC_認証期限日付, 1))
                If N月後 < #4/1/2018# Then
                    N月後 = #4/1/2018#
                End If
            End If

            If 0 <> PropIni.IsDebug_各種年月コンボ延長月数 AndAlso is実績管理 AndAlso m認証.Is認証期限切れ_機能制限中 Then
                N月後 = fc.d日付関係.翌月または前月(N月後, PropIni.IsDebug_各種年月コンボ延長月数)

            End If
            dN月前 = N月後
            Do While dN月前 >= dCurrent
                ' The key is the month date as text; the month handler and Select基準年月 parse it
                ' back with DateJp.CDate.
                .Items.Add(New cComboData(fc.d日付関係.和暦YM(dN月前, False), dN月前.ToString()))
                If dN月前 = i指定年月日 Then
                    removeHandler_cmb基準年月Click()
                    .SelectedIndex = .Items.Count - 1
                    addHandler_cmb基準年月Click()
                End If

                dN月前 = fc.d日付関係.翌月または前月(dN月前, -1)
            Loop
            If 0 > .SelectedIndex AndAlso 0 < .Items.Count Then
                removeHandler_cmb基準年月Click()
                .SelectedIndex = .Items.Count - 1
                addHandler_cmb基準年月Click()
            End If
            Dim cd As cComboData
            cd = CType(.SelectedItem, cComboData)
            利用者リスト_基準年月指定なし = cd.内部キー Is Nothing
            m既定_基準年月データ = cd

        End With
    End Sub

    Public Sub 利用者リストForm_モード変更による居住のみ制御(isChecked As Boolean)
    End Sub

End Module
