' Drives the 付帯サービス screen across four page layouts chosen by mPageNo, switching pages through
' Run.DispatchPage. Changing the user, month or date first runs カテゴリ別共通リスト_Clicking, and a cancel
' puts the control back to the value held in the mクリック直前_ fields with its handler detached.
' setCombo分類 fills the category combo from mCashManager.mHokengaiService, filtered by the selected
' service type button. setCombo保険外名称 fills every column combo from the same list and preselects
' codes from m選択済み_付帯サービスList. On page 1 those codes come from per-user history via getヒストリ and
' are written back by データ保存確認. Code that changes controls saves, sets and restores mIsIgnoreEvent,
' so the handlers skip the cancel check and the user-list rebuild.
Imports FCLib

Partial Public Class cV4_実績管理_付帯サービス設定と表示
    Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' Selects the page layout. 0 is the per-date view of all users, 1 the per-user view for a base
    ''' month, and 2 and 3 the monthly views by date and by user, matching the numbers btn画面遷移Click
    ''' passes to Run.DispatchPage.
    ''' </summary>
    Private mPageNo As Integer 'ページボタン
    Private クライアントForm As fV4_実績管理_付帯サービス設定と表示

    ''' <summary>
    ''' On page 1 setCombo保険外名称 rebuilds this as the column selections followed by every other
    ''' listed code. データ保存確認 saves it as the user's history, so it must be built before a save on
    ''' that page.
    ''' </summary>
    Private mサービス種類別選択中オプションList() As String
    Private mサービス種類ボタンList() As MyButton
    Private mCmb付帯サービスList() As ComboBox
    ''' <summary>
    ''' Fallback for getヒストリ when the user has no usable history. It is consulted only when its
    ''' first entry is non-empty.
    ''' </summary>
    Private mスケジュール中で使用中の付帯サービスList() As String
    Private m一括設定ボタンList() As Button
    ''' <summary>
    ''' When set, setCombo保険外名称 on pages other than 1 rebuilds an empty m選択済み_付帯サービスList from the
    ''' column combos' current selections.
    ''' </summary>
    Private mIs居宅か予防クリックでは列コンボ情報を更新しない As Boolean
    ''' <summary>
    ''' Per-date records of all users. On page 1, a selected user who has no entry here gets the
    ''' no-records message.
    ''' </summary>
    Private m利用者日付別_全利用者List() As c一覧_日常業務_日付別

    ''' <summary>
    ''' True while code changes combos or the date. Callers save the old value and restore it
    ''' afterwards, so nested calls keep the outer setting.
    ''' </summary>
    Private mIsIgnoreEvent As Boolean

    ''' <summary>
    ''' Previous month, date and user, used to put the controls back when カテゴリ別共通リスト_Clicking
    ''' cancels a change.
    ''' </summary>
    Private mクリック直前_Cmb対象年月日 As Date
    Private mクリック直前_Date日付 As Date
    Private mクリック直前_FK_利用者 As String

    Private mページボタン As cV4_ページボタン
    ''' <summary>
    ''' True only while 利用者リストForm_居宅予防ボタン_Clicking runs the pending-change check, so code reached
    ''' from that check can tell the click came from the 居宅 or 予防 buttons.
    ''' </summary>
    Private mIs居宅と予防ボタンクリック As Boolean
    ''' <summary>
    ''' Service type button number captured when initControls marks the default service type button
    ''' as selected.
    ''' </summary>
    Private mクリック直前のサービス種類 As String

#Region "基本クラスのOverride"
    ''' <summary>
    ''' Handles picking a user from the shared list. An empty key is ignored. Otherwise the user
    ''' becomes the selected one, the month combo moves to the user list's month, the list is
    ''' refreshed, and the key is kept as the one to revert to.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)
        If PK_Key = "" Then Exit Sub
        fc._DoEvents()
        ' The wait cursor stays for the whole update, and Using removes it even if a step throws.
        Using wwwwww As New cWaitカーソル(クライアントForm, True)

            mFirstCare_共通情報.Selected利用者Key = PK_Key
            show氏名()
            IsUpdate = False
            ' A null option month leaves the month combo as it is.
            If Not mAdo.isNullDate(m利用者リスト.RiyosyaListOptionNengetu) Then
                For Each cd1 As cComboData In クライアントForm.cmb基準年月.Items
                    If DateJp.CDate(cd1.内部キー) = m利用者リスト.RiyosyaListOptionNengetu Then
                        ' Assigning the item that is already selected raises no
                        ' SelectedIndexChanged, so the handler is called directly to refresh for
                        ' the new user. Any other item is just selected, and the event does the
                        ' work.
                        If cd1.Equals(クライアントForm.cmb基準年月.SelectedItem) Then
                            クライアントForm_cmb基準年月Click(クライアントForm.cmb基準年月, System.EventArgs.Empty)
                        Else
                            クライアントForm.cmb基準年月.SelectedItem = cd1
                        End If
                        Exit For
                    End If
                Next
            End If
            If False Then
                createRiyosyaList(True)
                If 1 = mPageNo Then
                    クライアントForm.cmb分類.SelectedIndex = 0
                    setCombo付帯サービス()
                End If
            Else
                If 1 = mPageNo Then
                    クライアントForm.cmb分類.SelectedIndex = 0
                    ' Writing 0 and then the saved count back puts mページボタン through a change
                    ' instead of assigning the same 全個数 it already holds.
                    Dim i全個数 As Integer = mページボタン.全個数
                    mページボタン.全個数 = 0
                    mページボタン.全個数 = i全個数
                    setCombo付帯サービス()
                End If
                refresh一覧()
                If 1 = mPageNo Then
                    ' The lookup runs only when the all-users list exists. A user with no matching
                    ' FK_利用者 gets a message, but the screen still shows them.
                    If Not m利用者日付別_全利用者List Is Nothing Then
                        Dim r2 As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
                        Dim Is利用者発見 As Boolean = False
                        For Each d1 As c一覧_日常業務_日付別 In m利用者日付別_全利用者List
                            If r2.PK_Key = d1.FK_利用者 Then
                                Is利用者発見 = True
                                Exit For
                            End If
                        Next
                        If Not Is利用者発見 Then
                            MsgBox(r2.simei & " さんの実績は存在しません")
                        End If
                    End If
                End If
            End If
        End Using
        ' Lets pending UI messages run after the cursor is restored, before the key is stored as
        ' the previous user.
        fc._DoEvents()
        mクリック直前_FK_利用者 = PK_Key
    End Sub
    ''' <summary>
    ''' Returns the preselected code for column i番号. It uses the user's history for the selected
    ''' service type when slot 0 holds a real code, then the schedule's in-use list when its first
    ''' entry is non-empty, else an empty string. An out-of-range index falls through to the same
    ''' default. For example, history ("---", "A") at index 1 is skipped because slot 0 is "---".
    ''' </summary>
    Private Function getヒストリ(i番号 As Integer) As String
        ' Sized to the column combo count, so Load利用者別ヒストリ fills one code per column.
        Dim aヒストリList(mCmb付帯サービスList.Length - 1) As String
        Dim a_サービス種類ボタン番号 As String = selectedサービス種類ボタン番号()
        Load利用者別ヒストリ("付帯サービス", mFirstCare_共通情報.Selected利用者Key, a_サービス種類ボタン番号, aヒストリList)
        If 0 <= i番号 AndAlso i番号 <= aヒストリList.Length - 1 Then
            ' Only slot 0 decides whether history exists. An empty later slot is still returned as
            ' it is.
            If "" <> aヒストリList(0) AndAlso "---" <> aヒストリList(0) Then Return aヒストリList(i番号)
        End If

        If Not mスケジュール中で使用中の付帯サービスList Is Nothing Then
            If 0 <= i番号 AndAlso i番号 <= Me.mスケジュール中で使用中の付帯サービスList.Length - 1 Then
                If "" <> Me.mスケジュール中で使用中の付帯サービスList(0) Then
                    Return mスケジュール中で使用中の付帯サービスList(i番号)
                End If
            End If
        End If
        Return ""
    End Function
    Private Sub show氏名()
        Dim r2 As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        With クライアントForm
            .lbl姓_かな.Text = r2.KanaSei
            .lbl名_かな.Text = r2.KanaMei
            .lbl姓.Text = r2.Sei
            .lbl名.Text = r2.Mei
        End With
    End Sub
    ''' <summary>
    ''' Runs the base confirmation first. Unless that is cancelled, page 1 also stores the current
    ''' option list as this user's history for the selected service type. The base result is
    ''' returned unchanged.
    ''' </summary>
    Public Overrides Function データ保存確認(ByRef isCancel As Boolean, cmd As String, Optional is確認メッセージなし As Boolean = False) As Boolean
        Dim ret確認 As Boolean = MyBase.データ保存確認(isCancel, cmd, is確認メッセージなし)
        If Not isCancel Then
            If 1 = mPageNo Then
                '-----
                Dim a_サービス種類別選択中オプションList(mサービス種類別選択中オプションList.Length - 1) As String
                Dim ixListIndex01 As Integer
                For ixListIndex01 = 0 To mサービス種類別選択中オプションList.Length - 1
                    a_サービス種類別選択中オプションList(ixListIndex01) = mサービス種類別選択中オプションList(ixListIndex01)
                Next
                ' An empty list is not saved.
                If 0 < a_サービス種類別選択中オプションList.Length Then
                    '-----
                    Dim a_サービス種類_選択開始 As String = "0"
                    a_サービス種類_選択開始 = selectedサービス種類ボタン番号()

                    Save利用者別ヒストリ("付帯サービス", mFirstCare_共通情報.Selected利用者Key, a_サービス種類_選択開始, a_サービス種類別選択中オプションList)
                End If

            End If
        End If
        Return ret確認
    End Function

    ''' <summary>
    ''' Switches to another of the four pages after the pending-change check. A cancel keeps the
    ''' current page, and only facility editions (fc.Is施設系) dispatch; other editions do nothing.
    ''' </summary>
    Private Sub クライアントForm_btn画面遷移Click(sender As Object, e As EventArgs)
        Dim isCANCEL As Boolean = False
        カテゴリ別共通リスト_Clicking(isCANCEL)
        If isCANCEL Then
            Exit Sub
        End If
        With クライアントForm

            If sender.Equals(.btn日付別設定_全利用者) Then
                If fc.Is施設系 Then
                    Run.DispatchPage(en.タブボタン_番号.施設実績管理, en.タブシート_番号.施設実績管理_付帯サービス, 0, False)
                Else
                End If
            ElseIf sender.Equals(.btn利用者別設定_基準年月) Then
                If fc.Is施設系 Then
                    Run.DispatchPage(en.タブボタン_番号.施設実績管理, en.タブシート_番号.施設実績管理_付帯サービス, 1, False)
                Else
                End If
            ElseIf sender.Equals(.btn月別表示_日付毎) Then
                If fc.Is施設系 Then
                    Run.DispatchPage(en.タブボタン_番号.施設実績管理, en.タブシート_番号.施設実績管理_付帯サービス, 2, False)
                Else
                End If
            ElseIf sender.Equals(.btn月別表示_利用者毎) Then
                If fc.Is施設系 Then
                    Run.DispatchPage(en.タブボタン_番号.施設実績管理, en.タブシート_番号.施設実績管理_付帯サービス, 3, False)
                Else
                End If
            End If

        End With
    End Sub

    ''' <summary>
    ''' Prepares the current page. It lays out the selection buttons over the column combos, enables
    ''' the service type buttons that have an own office, and picks the default service type. It
    ''' also sets the date or month controls, greys out the current page's button, and seeds the
    ''' column selections.
    ''' </summary>
    Private Sub initControls()
        Dim iループ1 As Integer

        Dim ixListIndex01 As Integer
        With クライアントForm
            ' The first combo's left plus its parent's left puts the buttons over the combo
            ' columns, one pixel higher and two pixels wider than a combo.
            Dim set_left As Integer = mCmb付帯サービスList(0).Left + mCmb付帯サービスList(0).Parent.Left
            .My一覧SelectList1._CreateButton(m一行当りのボタン数, set_left, .My一覧SelectList1.Top - 1, mCmb付帯サービスList(0).Width + 2)

            For ixListIndex01 = 0 To Me.m居宅_サービスList.Length - 1

                ' Services beyond the button count are skipped. A type with no own office after
                ' authentication gets a disabled button.
                If ixListIndex01 < mサービス種類ボタンList.Length Then
                    Dim a_サービス種類 As String = m居宅_サービスList(ixListIndex01)
                    Dim a_自社_事業所FK As String = mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(a_サービス種類)
                    mサービス種類ボタンList(ixListIndex01).Enabled = "" <> a_自社_事業所FK
                End If
            Next

            .btn日付別設定_全利用者._MyIs選択状態 = False
            Me.Option居宅予防 = Option居宅予防.居宅

            ' Page 1 hides the 居宅 and 予防 buttons.
            If 1 = mPageNo Then
                .MyBtn居宅.Visible = False
                .MyBtn予防.Visible = False
            Else

            End If

            ' Only an unset service type gets an edition default. Other editions leave it empty,
            ' so the loop below takes the first type that has an office.
            If "" = mFirstCare_共通情報.Selected加減算設定_サービス種類 Then
                If fc.Is老健版 Then
                    mFirstCare_共通情報.Selected加減算設定_サービス種類 = "52"
                ElseIf fc.Is特養版 Then
                    mFirstCare_共通情報.Selected加減算設定_サービス種類 = fc.特養版_サービス種類
                ElseIf fc.Is介護医療院版 Then
                    mFirstCare_共通情報.Selected加減算設定_サービス種類 = "55"
                ElseIf fc.Is生活介護版 Then
                    If m認証.Is認証_生活介護版_GH Then
                        mFirstCare_共通情報.Selected加減算設定_サービス種類 = "32"
                    Else
                        mFirstCare_共通情報.Selected加減算設定_サービス種類 = fc_.特定施設版_サービス種類
                    End If
                End If
            End If
            For iループ1 = 0 To Me.m居宅_サービスList.Length - 1
                Dim a_サービス種類 As String = Me.m居宅_サービスList(iループ1)
                Dim a_自社_事業所FK As String = mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(a_サービス種類)
                ' Selects the first type that has an office and either equals the stored type or,
                ' when none is stored, any. If the stored type has no office, no button is
                ' selected, and setCombo分類 then treats every service as applicable.
                If "" <> a_自社_事業所FK Then
                    If "" = mFirstCare_共通情報.Selected加減算設定_サービス種類 OrElse mFirstCare_共通情報.Selected加減算設定_サービス種類 = a_サービス種類 Then
                        mFirstCare_共通情報.Selected加減算設定_サービス種類 = a_サービス種類
                        With mサービス種類ボタンList(iループ1)
                            ._MyIs選択状態 = True
                            .Refresh()

                            mクリック直前のサービス種類 = selectedサービス種類ボタン番号()
                        End With
                        Exit For
                    End If
                End If
            Next

            ' Page 0 starts from the stored base date or today. set日付情報 then updates the labels
            ' and rebuilds the user list.
            If 0 = mPageNo Then

                If Not mAdo.isNullDate(mFirstCare_共通情報.Selected付帯サービス_基準年月日) Then
                    .date対象年月日._My日付 = mFirstCare_共通情報.Selected付帯サービス_基準年月日
                Else
                    .date対象年月日._My日付 = fc.d日付関係.当日(False)
                End If
                set日付情報()
                With .btn日付別設定_全利用者
                    ' The current page's button is disabled and drawn grey, so it cannot dispatch
                    ' to the page already shown.
                    .Enabled = False
                    ._My無効_左上枠色 = Color.FromArgb(128, 128, 128)
                    ._My無効_右下枠色 = Color.FromArgb(230, 230, 230)
                    ._My無効_表面色 = Color.FromArgb(192, 192, 192)
                    ._My無効_文字色 = Color.White
                End With
            ElseIf 1 = mPageNo Then
                mクリック直前_FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                Dim i基準年月 As Integer = 0
                ' A null stored date falls back to the user list's option month. If that is also
                ' null, i基準年月 stays 0 for MakeCombo基準年月.
                If mAdo.isNullDate(mFirstCare_共通情報.Selected付帯サービス_基準年月日) Then
                    mFirstCare_共通情報.Selected付帯サービス_基準年月日 = m利用者リスト.RiyosyaListOptionNengetu
                End If
                If Not mAdo.isNullDate(mFirstCare_共通情報.Selected付帯サービス_基準年月日) Then
                    i基準年月 = fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected付帯サービス_基準年月日)
                End If
                c統計情報.MakeCombo基準年月(.cmb基準年月, i基準年月)
                With .btn利用者別設定_基準年月
                    .Enabled = False
                    ._My無効_左上枠色 = Color.FromArgb(128, 128, 128)
                    ._My無効_右下枠色 = Color.FromArgb(230, 230, 230)
                    ._My無効_表面色 = Color.FromArgb(192, 192, 192)
                    ._My無効_文字色 = Color.White
                End With
            ElseIf 2 = mPageNo Then
                Dim i基準年月 As Integer = 0
                If Not mAdo.isNullDate(mFirstCare_共通情報.Selected付帯サービス_基準年月日) Then
                    i基準年月 = fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected付帯サービス_基準年月日)
                End If
                c統計情報.MakeCombo基準年月(.cmb基準年月, i基準年月)
                With .btn月別表示_日付毎
                    .Enabled = False
                    ._My無効_左上枠色 = Color.FromArgb(128, 128, 128)
                    ._My無効_右下枠色 = Color.FromArgb(230, 230, 230)
                    ._My無効_表面色 = Color.FromArgb(192, 192, 192)
                    ._My無効_文字色 = Color.White
                End With

                .lbl利用者名_月日.Text = "月日"

            ElseIf 3 = mPageNo Then

                Dim i基準年月 As Integer = 0

                If Not mAdo.isNullDate(mFirstCare_共通情報.Selected付帯サービス_基準年月日) Then
                    i基準年月 = fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected付帯サービス_基準年月日)
                End If
                c統計情報.MakeCombo基準年月(.cmb基準年月, i基準年月)

                ' The month text is the two characters from position 6 of the era-formatted
                ' year-month string, so that helper's layout must stay fixed.
                .lbl年月_タイトル_年号.Text = fc.d日付関係.Get元号(mFirstCare_共通情報.Selected付帯サービス_基準年月日)
                .lbl年月_年.Text = fc.d日付関係.GetJapaneseEraYearAs元Or00(mFirstCare_共通情報.Selected付帯サービス_基準年月日)
                .lbl年月_月.Text = Mid(fc.d日付関係.和暦YM_YearAsNumber(mFirstCare_共通情報.Selected付帯サービス_基準年月日, False), 6, 2)
                With .btn月別表示_利用者毎
                    .Enabled = False
                    ._My無効_左上枠色 = Color.FromArgb(128, 128, 128)
                    ._My無効_右下枠色 = Color.FromArgb(230, 230, 230)
                    ._My無効_表面色 = Color.FromArgb(192, 192, 192)
                    ._My無効_文字色 = Color.White
                End With

                .lbl利用者名_月日.Text = "月日"

            End If
            Dim iListIndex As Integer
            ' Keeps one stored selection per button in a row. Page 1 seeds them from history;
            ' other pages read PropIni under service type "00" with 1-based positions.
            ReDim m選択済み_付帯サービスList(m一行当りのボタン数 - 1)
            For iListIndex = 0 To m選択済み_付帯サービスList.Length - 1
                If 1 = mPageNo Then
                    m選択済み_付帯サービスList(iListIndex) = getヒストリ(iListIndex)
                Else
                    m選択済み_付帯サービスList(iListIndex) = PropIni.Get付帯サービス_コンボ項目("00", iListIndex + 1)
                End If
            Next

            .lbl画面別_対象XX合計.Text = ""
            ' Must follow the service type selection above, because the categories are filtered by
            ' the selected button.
            setCombo分類()
            mBtn保存 = .btn保存
            mBtn印刷 = .btn印刷
        End With

    End Sub

    ''' <summary>
    ''' Relabels every bulk button to match the chosen radio: 一括設定 for radio一括設定 and 一括解除 for any
    ''' other sender.
    ''' </summary>
    Private Sub クライアントForm_radio一括関連Click(sender As Object, e As EventArgs)
        Dim ix As Integer
        With クライアントForm
            Dim buttonList() As Button = m一括設定ボタンList
            For ix = 0 To buttonList.Length - 1
                Dim b As Button = buttonList(ix)
                If sender.Equals(.radio一括設定) Then
                    b.Text = "一括設定"
                Else
                    b.Text = "一括解除"
                End If
            Next
        End With

    End Sub
    ''' <summary>
    ''' Unless events are ignored, a month change first checks for pending edits. A cancel
    ''' re-selects the previous month with the handler detached so the revert does not re-enter;
    ''' otherwise the user list is rebuilt. The stored date, the era labels and, on page 1, the
    ''' column combos then follow the selected month.
    ''' </summary>
    Private Sub クライアントForm_cmb基準年月Click(sender As Object, e As EventArgs)
        If Not mIsIgnoreEvent Then
            Dim isCANCEL As Boolean = False
            カテゴリ別共通リスト_Clicking(isCANCEL)
            If isCANCEL Then
                With クライアントForm
                    RemoveHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click
                    For Each w1 As cComboData In .cmb基準年月.Items
                        ' The revert matches only an item whose key converts to the first day of
                        ' the previous month. With no match, the combo keeps the new selection.
                        If DateJp.CDate(w1.内部キー) = fc.d日付関係.月初(mクリック直前_Cmb対象年月日) Then
                            .cmb基準年月.SelectedItem = w1
                            Exit For
                        End If
                    Next
                    AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click
                End With
                Exit Sub
            Else
                createRiyosyaList(True)
            End If
        End If

        With クライアントForm

            '-----
            If fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected付帯サービス_基準年月日) <> fc.d日付関係.西暦YM_Int(DateJp.CDate((CType(.cmb基準年月.SelectedItem, cComboData).内部キー))) Then
                mFirstCare_共通情報.Selected付帯サービス_基準年月日 = DateJp.CDate((CType(.cmb基準年月.SelectedItem, cComboData).内部キー))
            End If

            .lbl年月_タイトル_年号.Text = fc.d日付関係.Get元号(mFirstCare_共通情報.Selected付帯サービス_基準年月日)
            .lbl年月_年.Text = fc.d日付関係.GetJapaneseEraYearAs元Or00(mFirstCare_共通情報.Selected付帯サービス_基準年月日)
            .lbl年月_月.Text = Mid(fc.d日付関係.和暦YM_YearAsNumber(mFirstCare_共通情報.Selected付帯サービス_基準年月日, False), 6, 2)
            mクリック直前_Cmb対象年月日 = mFirstCare_共通情報.Selected付帯サービス_基準年月日

            ' Resets the category filter to its first, unfiltered entry before the column combos
            ' are rebuilt.
            If 1 = mPageNo Then
                If 0 < クライアントForm.cmb分類.Items.Count Then
                    クライアントForm.cmb分類.SelectedIndex = 0
                End If
                setCombo付帯サービス()
            End If

        End With
    End Sub

    ''' <summary>
    ''' Same cancel pattern as the month combo, applied to the date control. Its value is cleared
    ''' and then set to the previous date while the handler is detached.
    ''' </summary>
    Private Sub クライアントForm_date対象年月日Click(sender As Object, e As EventArgs)
        If Not mIsIgnoreEvent Then
            Dim isCANCEL As Boolean = False
            カテゴリ別共通リスト_Clicking(isCANCEL)
            If isCANCEL Then
                With クライアントForm
                    RemoveHandler .date対象年月日._MyTextChanged, AddressOf クライアントForm_date対象年月日Click
                    .date対象年月日._My日付 = Nothing
                    .date対象年月日._My日付 = Me.mクリック直前_Date日付
                    AddHandler .date対象年月日._MyTextChanged, AddressOf クライアントForm_date対象年月日Click
                End With
                Exit Sub
            End If
        End If
        ' After the check the combos and labels are refreshed. Only then is the date stored as the
        ' shared base date.
        setCombo付帯サービス()
        set日付情報()
        mFirstCare_共通情報.Selected付帯サービス_基準年月日 = クライアントForm.date対象年月日._My日付
    End Sub
    ''' <summary>
    ''' Fills the era, month, day and weekday labels, colours Saturday blue and Sunday red by the
    ''' weekday's first character, and remembers the date for cancel reverts. The user list is
    ''' rebuilt only when events are not ignored.
    ''' </summary>
    Private Sub set日付情報()
        With クライアントForm
            .lbl年月_タイトル_年号.Text = fc.d日付関係.Get元号(.date対象年月日._My日付)
            .lbl年月_年.Text = fc.d日付関係.GetJapaneseEraYearAs元Or00(.date対象年月日._My日付)
            ' Month and day are the two characters at positions 6 and 9 of the era-formatted date
            ' string.
            .lbl年月_月.Text = Mid(fc.d日付関係.和暦YMD_YearAsNumber(.date対象年月日._My日付, False), 6, 2)
            .lbl年月_日.Text = Mid(fc.d日付関係.和暦YMD_YearAsNumber(.date対象年月日._My日付, False), 9, 2)
            .lbl年月_曜日.Text = fc.d日付関係.曜日_String(.date対象年月日._My日付)

            If "土" = Mid(.lbl年月_曜日.Text, 1, 1) Then
                .lbl年月_曜日.ForeColor = Color.Blue
            ElseIf "日" = Mid(.lbl年月_曜日.Text, 1, 1) Then
                .lbl年月_曜日.ForeColor = Color.Red
            Else
                .lbl年月_曜日.ForeColor = Color.Black
            End If
            mクリック直前_Date日付 = .date対象年月日._My日付

            If Not mIsIgnoreEvent Then
                createRiyosyaList(True)
            End If
        End With

    End Sub
    ''' <summary>
    ''' Fills the category combo with the distinct 分類 of services whose relation is empty or starts
    ''' with "2" and that apply to the selected service type. The first entry, with an empty key,
    ''' means no filter.
    ''' </summary>
    Private Sub setCombo分類()
        Dim aUse_分類() As String
        Dim iループ1 As Integer
        Dim bIsIgnoreEvent As Boolean
        Dim is対象外 As Boolean
        Dim iループ2 As Integer
        Dim iループ3 As Integer

        With クライアントForm
            If mサービス種類ボタンList Is Nothing Then Exit Sub

            ' A fixed buffer of 501 slots. Categories are packed from the front, so the first
            ' empty slot marks the end.
            ReDim aUse_分類(500)
            iループ1 = 0
            For Each s1 As cデータ_登録_保険外サービス In mCashManager.mHokengaiService
                If s1 Is Nothing Then Continue For

                If "" = s1.介護保険サービス種類との関連 OrElse "2" = Mid(s1.介護保険サービス種類との関連, 1, 1) Then
                    is対象外 = True
                    For iループ2 = 0 To mサービス種類ボタンList.Length - 1
                        If mサービス種類ボタンList(iループ2)._MyIs選択状態 Then
                            ' The service's indexer is read with the selected button's service
                            ' type. When no button is selected the flag stays True, and every
                            ' matching service counts.
                            is対象外 = s1(m居宅_サービスList(iループ2))
                            Exit For
                        End If
                    Next
                    If is対象外 Then
                        ' Stops at the slot that already holds this category or at the first empty
                        ' one, so a duplicate overwrites itself. An empty 分類 writes an empty
                        ' string into an empty slot and adds nothing.
                        For iループ1 = 0 To aUse_分類.Length - 1
                            If "" = aUse_分類(iループ1) OrElse s1.分類 = aUse_分類(iループ1) Then
                                Exit For
                            End If
                        Next
                        aUse_分類(iループ1) = s1.分類
                    End If
                End If
            Next

            For iループ1 = 0 To aUse_分類.Length - 1
                If "" = aUse_分類(iループ1) Then
                    ' Trims at the first empty slot. With no categories the bound becomes -1, an
                    ' empty array, so only the unfiltered entry is added.
                    ReDim Preserve aUse_分類(iループ1 - 1)
                    Exit For
                End If
            Next

            ' Events are suppressed while the combo is cleared and refilled, so its handler never
            ' sees partial content.
            bIsIgnoreEvent = mIsIgnoreEvent
            mIsIgnoreEvent = True
            With .cmb分類.Items
                .Clear()
                .Add(New cComboData("(絞込み可能)", ""))
                For iループ3 = 0 To aUse_分類.Length - 1
                    .Add(New cComboData(aUse_分類(iループ3), aUse_分類(iループ3)))
                Next
            End With
            .cmb分類.SelectedIndex = 0
            mIsIgnoreEvent = bIsIgnoreEvent
        End With

    End Sub

    ''' <summary>
    ''' Rebuilds every column combo with the names of valid, non-zero services whose relation starts
    ''' with "2", that apply to the selected type and match the chosen category. Each column selects
    ''' the code held for it in m選択済み_付帯サービスList. It also sets the page button count and, on page 1,
    ''' the option list that データ保存確認 saves.
    ''' </summary>
    Private Sub setCombo保険外名称()
        Dim bIsIgnoreEvent As Boolean = mIsIgnoreEvent
        mIsIgnoreEvent = True
        Dim iループ1 As Integer
        Dim iループ2 As Integer
        Dim iループ3 As Integer
        Dim is対象外 As Boolean
        Dim a_サービス種類ボタン番号 As String = selectedサービス種類ボタン番号()
        Dim a_分類 As String = CType(クライアントForm.cmb分類.SelectedItem, cComboData).内部キー
        ' Each slot starts as "---". Unfiltered, page 1 takes history, and other pages take the
        ' PropIni default unless that code is already anywhere in the list; later slots still hold
        ' their previous values. An empty result becomes "---". With a category chosen, the slots
        ' are filled from the matching services below.
        For iループ1 = 0 To m選択済み_付帯サービスList.Length - 1
            m選択済み_付帯サービスList(iループ1) = "---"
            If "" = a_分類 Then
                If 1 = mPageNo Then
                    m選択済み_付帯サービスList(iループ1) = getヒストリ(iループ1)
                Else
                    Dim a_key As String = PropIni.Get付帯サービス_コンボ項目(a_サービス種類ボタン番号, iループ1 + 1)
                    Dim isExist付帯サービス As Boolean = False
                    For Each key As String In Me.m選択済み_付帯サービスList
                        If key = a_key Then
                            isExist付帯サービス = True
                            Exit For
                        End If
                    Next
                    If Not isExist付帯サービス Then
                        m選択済み_付帯サービスList(iループ1) = a_key
                    End If

                End If
                If "" = m選択済み_付帯サービスList(iループ1) Then
                    m選択済み_付帯サービスList(iループ1) = "---"
                End If
            Else
                m選択済み_付帯サービスList(iループ1) = "---"
            End If
        Next

        Dim ls_課金コード As New List(Of String)
        Dim ls_名称 As New List(Of String)
        Dim l_金額 As New List(Of Integer)
        For Each s1 As cデータ_登録_保険外サービス In mCashManager.mHokengaiService
            If s1 Is Nothing Then Continue For

            If Not s1.有効フラグ Then Continue For
            If 0 = s1.金額 Then Continue For

            ' setCombo分類 also lists categories of services with an empty relation, but such
            ' services, and invalid or zero-amount ones, are skipped here. A chosen category may
            ' therefore list no names.
            If "2" <> Mid(s1.介護保険サービス種類との関連, 1, 1) Then Continue For

            is対象外 = True
            For iループ2 = 0 To mサービス種類ボタンList.Length - 1
                If mサービス種類ボタンList(iループ2)._MyIs選択状態 Then
                    is対象外 = s1(m居宅_サービスList(iループ2))
                    Exit For
                End If
            Next
            If Not is対象外 Then Continue For

            If a_分類 = s1.分類 OrElse "" = a_分類 Then
                If "" <> a_分類 Then
                    ' With a category chosen, the first matching codes fill the slots in order,
                    ' one per column. Codes beyond the slot count are only listed.
                    If ls_課金コード.Count < m選択済み_付帯サービスList.Length Then
                        m選択済み_付帯サービスList(ls_課金コード.Count) = s1.課金コード
                    End If
                End If
                ls_課金コード.Add(s1.課金コード)
                ls_名称.Add(s1.課金名称)
                l_金額.Add(s1.金額)
            End If
        Next

        If 1 = mPageNo Then

            ' On page 1 the option list is the slot codes followed by every listed code not
            ' already among them. For example, slots ("A", "---") and codes A, B, C give A, ---,
            ' B, C.
            ReDim mサービス種類別選択中オプションList(-1)
            For iループ1 = 0 To m選択済み_付帯サービスList.Length - 1
                ReDim Preserve mサービス種類別選択中オプションList(iループ1)
                mサービス種類別選択中オプションList(iループ1) = m選択済み_付帯サービスList(iループ1)
            Next

            For i_付帯サービスindex As Integer = 0 To ls_課金コード.Count - 1
                Dim blnAdd As Boolean = False
                For iループ4 As Integer = 0 To mサービス種類別選択中オプションList.Length - 1
                    If mサービス種類別選択中オプションList(iループ4) = ls_課金コード(i_付帯サービスindex) Then
                        blnAdd = True
                        Exit For
                    End If
                Next
                If Not blnAdd Then
                    ReDim Preserve mサービス種類別選択中オプションList(UBound(mサービス種類別選択中オプションList) + 1)
                    mサービス種類別選択中オプションList(UBound(mサービス種類別選択中オプションList)) = ls_課金コード(i_付帯サービスindex)
                End If
            Next
        Else
            ' On other pages, when the flag is set and the slot list is empty, it is rebuilt from
            ' the combos' current selected keys.
            If Me.mIs居宅か予防クリックでは列コンボ情報を更新しない Then
                If 0 = m選択済み_付帯サービスList.Length Then
                    ReDim m選択済み_付帯サービスList(mCmb付帯サービスList.Length - 1)
                    For iループ7 As Integer = 0 To mCmb付帯サービスList.Length - 1
                        m選択済み_付帯サービスList(iループ7) = CType(mCmb付帯サービスList(iループ7).SelectedItem, cComboData).内部キー
                    Next

                End If
            Else

            End If


        End If

        With mページボタン
            ' The page button count is the number of listed codes.
            .全個数 = ls_課金コード.Count
        End With
        Dim iSelectedIndex As Integer
        iSelectedIndex = 0
        ' Reads m選択済み_付帯サービスList by column index, so it needs at least as many slots as there are
        ' combos.
        For iループ2 = 0 To Me.mCmb付帯サービスList.Length - 1
            ' With no codes, a combo that already has items just selects its first entry and keeps
            ' those items. An empty combo still gets the blank entry below.
            If 0 = ls_課金コード.Count AndAlso 0 < Me.mCmb付帯サービスList(iループ2).Items.Count Then
                Me.mCmb付帯サービスList(iループ2).SelectedIndex = 0
            Else
                With Me.mCmb付帯サービスList(iループ2)

                    Dim i変数_1 As Integer
                    i変数_1 = 0
                    .BeginUpdate()
                    With .Items
                        .Clear()
                        ' Index 0 is blank, so listed code n sits at index n+1. A slot code that
                        ' is not listed, including "---", leaves the blank entry selected.
                        .Add(New cComboData("", ""))
                        For iループ3 = 0 To ls_課金コード.Count - 1
                            .Add(New cComboData(ls_名称(iループ3), ls_課金コード(iループ3)))
                            If ls_課金コード(iループ3) = m選択済み_付帯サービスList(iループ2) Then
                                i変数_1 = iループ3 + 1
                            End If
                        Next
                    End With
                    .EndUpdate()
                    .SelectedIndex = i変数_1
                    setCmb付帯サービス_ツールチップ(Me.mCmb付帯サービスList(iループ2))
                End With
            End If
        Next

        mIsIgnoreEvent = bIsIgnoreEvent

    End Sub
#End Region

#Region "表示"
    ''' <summary>
    ''' Sets mIs居宅と予防ボタンクリック only for the duration of the pending-change check, and returns that
    ''' check's cancel result through isCancel.
    ''' </summary>
    Public Overrides Sub 利用者リストForm_居宅予防ボタン_Clicking(sender As MyButton, ByRef isCancel As Boolean)
        Me.mIs居宅と予防ボタンクリック = True
        カテゴリ別共通リスト_Clicking(isCancel)
        Me.mIs居宅と予防ボタンクリック = False
        If isCancel Then Exit Sub
    End Sub
#End Region


End Class
