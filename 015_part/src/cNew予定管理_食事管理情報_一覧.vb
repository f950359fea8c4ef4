' Builds the meal-plan list screen in one of four modes picked from Run.PageNo: all residents on
' one day, one resident across a month, per-day monthly totals, or per-resident monthly totals.
' initControls lays out the form for the mode and wires its events. Any filter or date change
' reaches クライアントForm_検索コントロールChange, which copies the controls into the m検索条件_ fields, rebuilds
' rows through make利用者リスト when needed, has the base class reload, and refreshes the meal-count
' labels. Meal records are read from the database once into m全利用者分_食事管理情報データリスト and reused until
' that field is set back to Nothing, and mIsIgnoreEvent holds the handlers off while make利用者リスト
' refills the filter combos.
Option Strict Off
Option Explicit On
Imports FCLib

''' <summary>
''' Overrides the base list class's row filter (Is条件_一致) and row drawing (Display1行分), and hands it
''' the built rows through Make初期データリスト; the base class's own list state (一覧データリスト) is read back
''' afterwards to total the meal counts.
''' </summary>
Public Class cNew予定管理_食事管理情報_一覧
    Inherits 施設版.c一覧表示_基本クラス
    '==============================================================================================================================================
    '【mode】
    Private Enum en画面モード
        日付別表示_全利用者 = 3
        利用者別表示_基準年月 = 4
        月別表示_日付毎 = 5
        月別表示_利用者毎 = 6
    End Enum
    '==============================================================================================================================================
    Private WithEvents クライアントForm As fV4_New予定管理_食事管理情報_一覧

    '==============================================================================================================================================
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    ''' <summary>
    ''' Returns the form created in initControls, or Nothing once クライアントForm_Nothing has run.
    ''' </summary>
    Public Overrides Function Getフォーム_クライアント() As Form
        Getフォーム_クライアント = クライアントForm
    End Function
    ''' <summary>
    ''' Reads through クライアントForm, so it must not be used after クライアントForm_Nothing has cleared the
    ''' form.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
        Get
            Return クライアントForm.My一覧SelectList1
        End Get
    End Property

    ''' <summary>
    ''' In the per-resident monthly mode this label is hidden and covered by mLabel利用者別_基準年月_利用日数,
    ''' but it is still the one returned here.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_lbl表示件数() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl表示件数
        End Get
    End Property

    '==============================================================================================================================================

    Private mPageNo As en画面モード
    ''' <summary>
    ''' Points at the form's date control in the two modes that set it (per-day and per-resident by
    ''' month); the monthly total modes leave it Nothing and read the month combo instead.
    ''' </summary>
    Private mDate対象年月日 As MyDate
    ''' <summary>
    ''' Created only in the per-resident-by-month mode and placed exactly over lbl表示件数; make利用者リスト
    ''' writes the usage-day count into it, so it stays Nothing in the other three modes.
    ''' </summary>
    Private mLabel利用者別_基準年月_利用日数 As Label

    ''' <summary>
    ''' Holds the 18 total labels in the same order as mTotal食数: indexes 0 to 5 are breakfast (普通食,
    ''' 流動食, 療養食, その他, 食止め, subtotal), 6 to 11 lunch and 12 to 17 dinner. initControls resizes it to
    ''' the label array's length.
    ''' </summary>
    Private mLabel朝昼夕別月計(17) As Label
    '--------------------------------------------------------------------------------------------------------
    Private mクリック直前_Date日付 As DateTime

    ''' <summary>
    ''' Set True only while make利用者リスト rebuilds and reselects the filter combos, so the
    ''' SelectedIndexChanged events those changes raise do not start a second search; set日付情報 and
    ''' set利用者情報 also skip their searches while it is set.
    ''' </summary>
    Private mIsIgnoreEvent As Boolean
    '--------------------------------------------------------------------------------------------------------
    Private m検索条件_対象年月日 As DateTime
    Private m検索条件_基準年月_初日 As DateTime
    ''' <summary>
    ''' Each filter field holds a combo's internal key; an empty value means no filter. Before a
    ''' combo is first changed the field is Nothing, which VB string comparison treats as equal to
    ''' "", so the filter is off.
    ''' </summary>
    Private m検索条件_建物区分 As String
    Private m検索条件_食種区分 As String
    Private m検索条件_主食区分 As String
    Private m検索条件_副食形態 As String
    ''' <summary>
    ''' These three hold either "" or the service name of a ticked checkbox and are rebuilt from the
    ''' checkboxes on every filter change; a row or meal passes when its 利用サービス equals any non-empty
    ''' one.
    ''' </summary>
    Private m検索条件_施設入所区分_通所 As String
    Private m検索条件_施設入所区分_ショート As String
    Private m検索条件_施設入所区分_入所 As String
    Private m検索条件_非表示も対象 As String
    '--------------------------------------------------------------------------------------------------------
    Private mTotal食数(17) As Integer


    '--------------------------------------------------------------------------------------------------------

    Public Sub New()
        ' The base constructor runs first, then Run.PageNo selects the mode.
        MyBase.New()

        ' Each enum value equals the Run.PageNo it comes from; any other page number leaves
        ' mPageNo at its default 0, which matches no branch in initControls.
        If Run.PageNo = 3 Then
            mPageNo = en画面モード.日付別表示_全利用者
        End If
        If Run.PageNo = 4 Then
            mPageNo = en画面モード.利用者別表示_基準年月
        End If
        If Run.PageNo = 5 Then
            mPageNo = en画面モード.月別表示_日付毎
        End If
        If Run.PageNo = 6 Then
            mPageNo = en画面モード.月別表示_利用者毎
        End If

        ' initControls creates クライアントForm, so it has to run before the form is handed to Run on
        ' the next line.
        initControls()

        ' Publishes the finished form to the shared Run object and marks its load as complete.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        クライアントForm.Cursor = Cursors.WaitCursor 'クライアントForm_Myプログラム開始で戻す
    End Sub
    '----------------------------------------------------------------------------------------------------
    Private mDic約束食事箋マスター As Dictionary(Of Integer, cデータ_約束食事箋)

    ''' <summary>
    ''' Loads the 約束食事箋 master, creates and fills the form, applies the per-mode layout and event
    ''' wiring, and lastly hooks the filter combos and checkboxes to クライアントForm_検索コントロールChange. The
    ''' first search is started inside the mode branch by set日付情報 or set利用者情報.
    ''' </summary>
    Private Sub initControls()

        ' Lookup of 約束食事箋 master entries keyed by number; make利用者リスト resolves each meal's 約束食事箋番号
        ' through it to get a short name and the 療養食 flag.
        mDic約束食事箋マスター = cデータ_約束食事箋.f_MakeDic約束食事箋(Nothing, True)

        クライアントForm = New fV4_New予定管理_食事管理情報_一覧
        ' Fills the combos and sets index 0 before any SelectedIndexChanged handler is attached,
        ' so these selections do not trigger a search.
        makeCombo()
        With クライアントForm
            ' In the 生活介護 edition the three service checkboxes are hidden, so the user cannot tick
            ' them and the service filter fields stay as the boxes were built.
            If FCLib.fc.Is生活介護版 Then
                .chk通所.Visible = False
                .chkショート.Visible = False
                .chk入所.Visible = False
            End If

            ' Collects the filter controls of the chosen mode; the loop at the end of this method
            ' attaches the search handler to each.
            Dim cコントロールリスト() As Control = Nothing
            Dim cLabel As Label

            ' The 18 total labels in breakfast, lunch, dinner order, six per meal, matching the
            ' indexes of mTotal食数.
            Dim Label朝昼夕別月計() As Label = {.Label62, .Label61, .Label60, .Label59 _
                                            , .Label42, .Label43 _
                                            , .Label58, .Label57, .Label56, .Label55 _
                                            , .Label44, .Label45 _
                                            , .Label54, .Label225 _
                                            , .Label52, .Label51 _
                                            , .Label46, .Label48}
            ' In the totals panel, labels whose design text is "xxx" are hidden, while any label
            ' in the list above is forced visible even if it also carried that text.
            For Each c As Control In .zBase食種別合計.Controls
                If TypeOf c Is Label Then
                    If "xxx" = c.Text Then
                        c.Visible = False
                    End If
                    For Each cLabel In Label朝昼夕別月計
                        If cLabel.Equals(c) Then
                            c.Visible = True
                            Exit For
                        End If
                    Next
                End If
            Next

            ' Copies the labels into the field array and clears their text so no design-time text
            ' shows before the first totals are written.
            ReDim mLabel朝昼夕別月計(Label朝昼夕別月計.Length - 1)
            For i = 0 To Label朝昼夕別月計.Length - 1
                mLabel朝昼夕別月計(i) = Label朝昼夕別月計(i)
                Label朝昼夕別月計(i).Text = ""
            Next

            Select Case mPageNo
                Case en画面モード.日付別表示_全利用者
                    ' Per-day mode: date entry and date panel shown, resident and month panels
                    ' hidden, single-meal column titles docked to fill, totals panels hidden.
                    .My日付表示パネル1._My日付情報_表示 = True

                    .zBase利用者.Visible = False
                    .zBase基準年月.Visible = False
                    .zBase対象年月日.Visible = True

                    .zBaseタイトル_単独食事別.Visible = True
                    .zBaseタイトル_単独食事別.Dock = DockStyle.Fill
                    .zBaseタイトル_合計食事別.Visible = False

                    .zBase食種別合計.Visible = False
                    .zBase月合計.Visible = False

                    ' Binds the date control so クライアントForm_検索コントロールChange can read the chosen day
                    ' through this field.
                    mDate対象年月日 = .date基準年月日

                    ' Clicking a row stores its resident as the shared selected resident (see
                    ' クライアントForm_lst一覧Click).
                    AddHandler .My一覧SelectList1._MyListClick, AddressOf クライアントForm_lst一覧Click

                    ' The date is set to today before its change handler is added, so this
                    ' assignment starts no search; set日付情報 below runs the first one.
                    .date基準年月日._My日付 = DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False)))
                    AddHandler .date基準年月日._MyTextChanged, AddressOf クライアントForm_検索_対象日または基準年月Change

                    cコントロールリスト = {.cmb食種区分, .cmb主食区分, .cmb副食形態, .cmb建物区分 _
                                      , .chk通所, .chkショート, .chk入所}

                    ' With mIsIgnoreEvent False this runs the first search, using the date control
                    ' as sender.
                    set日付情報()


                Case en画面モード.利用者別表示_基準年月
                    ' Per-resident-by-month mode: resident and month panels shown, the day entry
                    ' hidden, single-meal titles, no totals panels.
                    .My日付表示パネル1._My日付情報_表示 = False

                    .zBase利用者.Visible = True
                    .zBase基準年月.Visible = True
                    .zBase対象年月日.Visible = False

                    .zBaseタイトル_単独食事別.Visible = True
                    .zBaseタイトル_単独食事別.Dock = DockStyle.Fill
                    .zBaseタイトル_合計食事別.Visible = False

                    .zBase食種別合計.Visible = False
                    .zBase月合計.Visible = False

                    mDate対象年月日 = .date基準年月日
                    ' The month combo is filled before its SelectedIndexChanged handler is
                    ' attached, so filling it starts no search.
                    c統計情報.MakeCombo基準年月(.cmb基準年月, 0)

                    AddHandler .My一覧SelectList1._MyListClick, AddressOf クライアントForm_lst一覧Click
                    AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_検索_対象日または基準年月Change
                    cコントロールリスト = {.cmb食種区分, .cmb主食区分, .cmb副食形態, .cmb建物区分 _
                                      , .chk通所, .chkショート, .chk入所}
                    ' The first column shows dates instead of names in this mode.
                    .Label13.Text = "日　付"

                    ' Extra label for the resident's usage-day count, added to the same parent and
                    ' position as lbl表示件数, which is then hidden.
                    mLabel利用者別_基準年月_利用日数 = New Label
                    .lbl表示件数.Parent.Controls.Add(mLabel利用者別_基準年月_利用日数)
                    With mLabel利用者別_基準年月_利用日数
                        .Left = クライアントForm.lbl表示件数.Left
                        .Top = クライアントForm.lbl表示件数.Top
                        .Text = "利用日数：-- 日"
                    End With
                    .lbl表示件数.Visible = False

                    ' Shows the selected resident's name and, when a resident key is set, runs the
                    ' first search for that resident.
                    set利用者情報()

                Case en画面モード.月別表示_日付毎
                    ' Per-day monthly totals mode: month panel, combined-meal titles and both
                    ' totals panels shown.
                    .My日付表示パネル1._My日付情報_表示 = True

                    .zBase利用者.Visible = False
                    .zBase基準年月.Visible = True
                    .zBase対象年月日.Visible = False

                    .zBaseタイトル_合計食事別.Visible = True
                    .zBaseタイトル_合計食事別.Dock = DockStyle.Fill
                    .zBaseタイトル_単独食事別.Visible = False

                    .zBase食種別合計.Visible = True
                    .zBase月合計.Visible = True

                    ' The first column of this mode lists dates.
                    .Label6.Text = "日　付"

                    c統計情報.MakeCombo基準年月(.cmb基準年月, 0)

                    AddHandler .My一覧SelectList1._MyListClick, AddressOf クライアントForm_lst一覧Click
                    AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_検索_対象日または基準年月Change
                    cコントロールリスト = {.cmb食種区分, .cmb主食区分, .cmb副食形態, .cmb建物区分 _
                                      , .chk通所, .chkショート, .chk入所}

                    ' Runs the first search using the month combo's selected item.
                    set日付情報()

                Case en画面モード.月別表示_利用者毎
                    ' Per-resident monthly totals mode: same layout as the per-day totals mode,
                    ' but rows are residents, so the first-column header is left as designed.
                    .My日付表示パネル1._My日付情報_表示 = True

                    .zBase利用者.Visible = False
                    .zBase基準年月.Visible = True
                    .zBase対象年月日.Visible = False

                    .zBaseタイトル_合計食事別.Visible = True
                    .zBaseタイトル_合計食事別.Dock = DockStyle.Fill
                    .zBaseタイトル_単独食事別.Visible = False

                    .zBase食種別合計.Visible = True
                    .zBase月合計.Visible = True

                    c統計情報.MakeCombo基準年月(.cmb基準年月, 0)

                    AddHandler .My一覧SelectList1._MyListClick, AddressOf クライアントForm_lst一覧Click
                    AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_検索_対象日または基準年月Change
                    cコントロールリスト = {.cmb食種区分, .cmb主食区分, .cmb副食形態, .cmb建物区分 _
                                      , .chk通所, .chkショート, .chk入所}

                    set日付情報()
            End Select

            ' The If gives 1 or 0, which Option Strict Off converts to True or False, so the
            ' divider lines show only in the two monthly total modes.
            .zLine仕切り線1.Visible = If(mPageNo = en画面モード.月別表示_日付毎 OrElse mPageNo = en画面モード.月別表示_利用者毎, 1, 0)
            .zLine仕切り線2.Visible = If(mPageNo = en画面モード.月別表示_日付毎 OrElse mPageNo = en画面モード.月別表示_利用者毎, 1, 0)
            .zLine仕切り線3.Visible = If(mPageNo = en画面モード.月別表示_日付毎 OrElse mPageNo = en画面モード.月別表示_利用者毎, 1, 0)

            ' Combos report through SelectedIndexChanged and checkboxes through CheckedChanged;
            ' the date control and month combo were wired separately to
            ' クライアントForm_検索_対象日または基準年月Change.
            For Each c As Control In cコントロールリスト
                If TypeOf c Is ComboBox Then
                    AddHandler CType(c, ComboBox).SelectedIndexChanged, AddressOf クライアントForm_検索コントロールChange
                ElseIf TypeOf c Is CheckBox Then
                    AddHandler CType(c, CheckBox).CheckedChanged, AddressOf クライアントForm_検索コントロールChange
                End If
            Next

        End With

    End Sub
    '----------------------------------------------------------------------------------------------------
    Private Sub makeCombo()
        ' Fixed filter choices; the leading "" item is the no-filter choice, and each item uses
        ' the same text as display and internal key. make利用者リスト calls this again and appends
        ' remark entries after these.
        Dim s食種区分() As String = {"", "普通食", "経管用濃厚流動食", "腎臓病食", "肝臓病食", "糖尿病食" _
                                   , "胃潰瘍食（流動食を除く）", "貧血食", "膵臓病食", "高脂血症食", "痛風食", "特別な場合の検査食"}
        Dim s主食区分() As String = {"", "ご飯", "軟飯", "全粥", "七分粥", "五分粥", "三分粥", "おもゆ", "流動食"}
        Dim s副食形態() As String = {"", "普通", "一口大", "きざみ", "みじん", "ミキサー"}
        '----------------------------------------------------------------------------------
        With クライアントForm.cmb食種区分.Items : .Clear()
            ' Clear first so a repeated call from make利用者リスト does not duplicate the fixed items.
            For Each str As String In s食種区分
                .Add(New cComboData(str, str))
            Next
        End With
        クライアントForm.cmb食種区分.SelectedIndex = 0
        '----------------------------------------------------------------------------------
        With クライアントForm.cmb主食区分.Items : .Clear()
            For Each str As String In s主食区分
                .Add(New cComboData(str, str))
            Next
        End With
        クライアントForm.cmb主食区分.SelectedIndex = 0
        '----------------------------------------------------------------------------------
        With クライアントForm.cmb副食形態.Items : .Clear()
            For Each str As String In s副食形態
                .Add(New cComboData(str, str))
            Next
        End With
        クライアントForm.cmb副食形態.SelectedIndex = 0
        '----------------------------------------------------------------------------------
        cデータ_NewType_登録_部屋情報.Make建物区分Combo(mCashManager.mRoom, クライアントForm.cmb建物区分)
        クライアントForm.cmb建物区分.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Restores the cursor that the constructor set to wait.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()
        クライアントForm.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Works out the display date for the date panel and, unless events are suppressed, starts a
    ''' search with the control that holds the date as sender, so the handler reads the date from
    ''' the right place.
    ''' </summary>
    Private Sub set日付情報()
        Dim d As DateTime
        With クライアントForm
            ' The date control is read first; every mode except the per-day one replaces it with
            ' the month combo's value below.
            d = .date基準年月日._My日付

            If mPageNo = en画面モード.日付別表示_全利用者 Then

                ' Only the per-day mode records this value.
                mクリック直前_Date日付 = d

            Else
                ' The month combo's internal key is converted to a date; make利用者リスト later widens
                ' it to the whole month with 月初 and 月末.
                d = DateJp.CDate(CType(.cmb基準年月.SelectedItem, cComboData).内部キー)
            End If
            .My日付表示パネル1._My日付 = d

            ' Skipped while make利用者リスト is refilling combos, to avoid a nested search.
            If Not mIsIgnoreEvent Then
                If mPageNo = en画面モード.日付別表示_全利用者 Then
                    クライアントForm_検索コントロールChange(.date基準年月日, Nothing)
                Else
                    クライアントForm_検索コントロールChange(.cmb基準年月, Nothing)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Fills the name and kana labels from the cached resident for the shared selected key, then
    ''' reloads that resident's meal data.
    ''' </summary>
    Private Sub set利用者情報()
        Dim c利用者 As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        With クライアントForm
            .lbl姓.Text = c利用者.Sei
            .lbl姓_かな.Text = c利用者.KanaSei
            .lbl名.Text = c利用者.Mei
            .lbl名_かな.Text = c利用者.KanaMei
        End With

        If Not mIsIgnoreEvent Then
            ' With no resident selected only the labels are refreshed and no search runs.
            If "" <> mFirstCare_共通情報.Selected利用者Key Then
                ' Dropping the cache makes make利用者リスト re-read the table, filtered by the newly
                ' selected resident in this mode.
                m全利用者分_食事管理情報データリスト = Nothing
                クライアントForm_検索コントロールChange(クライアントForm.cmb基準年月, Nothing)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Reacts to a pick in the shared resident list, which 選択タブとカテゴリ別_共通リスト表示 enables only for page
    ''' 4, the per-resident-by-month mode.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)
        If mPageNo = en画面モード.利用者別表示_基準年月 Then
            set利用者情報()
        End If
    End Sub

    Private Sub クライアントForm_検索_対象日または基準年月Change(sender As Object, e As EventArgs)
        '年月変更後にmDateを編集する
        set日付情報()
    End Sub
    ''' <summary>
    ''' Central filter handler: stores the changed value, rebuilds rows when the date or month
    ''' changed (and on every change in the monthly total modes), has the base class reload and
    ''' filter, then recomputes all total labels.
    ''' </summary>
    Private Sub クライアントForm_検索コントロールChange(sender As Object, e As EventArgs)
        If mIsIgnoreEvent Then Exit Sub
        With クライアントForm
            Dim b検索条件Change As Boolean = False
            ' The monthly total modes always rebuild because their counts are filtered while being
            ' counted in set食数_食事, and Is条件_一致 passes their rows through unchanged.
            If mPageNo = en画面モード.月別表示_日付毎 OrElse mPageNo = en画面モード.月別表示_利用者毎 Then
                b検索条件Change = True
            End If

            ' A date or month change needs new rows; other filter changes in the first two modes
            ' only re-filter existing rows through Is条件_一致.
            If sender.Equals(.date基準年月日) Then
                m検索条件_対象年月日 = mDate対象年月日._My日付
                b検索条件Change = True
            ElseIf sender.Equals(.cmb基準年月) Then
                ' The combo's internal key is turned into a date the same way set日付情報 does.
                m検索条件_対象年月日 = DateJp.CDate(CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー)
                b検索条件Change = True

            ElseIf sender.Equals(.cmb食種区分) Then
                ' Only the filter whose control raised the event is copied; the others keep their
                ' earlier values.
                m検索条件_食種区分 = CType(.cmb食種区分.SelectedItem, cComboData).内部キー
            ElseIf sender.Equals(.cmb主食区分) Then
                m検索条件_主食区分 = CType(.cmb主食区分.SelectedItem, cComboData).内部キー
            ElseIf sender.Equals(.cmb副食形態) Then
                m検索条件_副食形態 = CType(.cmb副食形態.SelectedItem, cComboData).内部キー
            ElseIf sender.Equals(.cmb建物区分) Then
                m検索条件_建物区分 = CType(.cmb建物区分.SelectedItem, cComboData).内部キー
            End If

            ' The service filters are rebuilt from all three checkboxes on every call, whichever
            ' control raised it.
            m検索条件_施設入所区分_通所 = ""
            m検索条件_施設入所区分_ショート = ""
            m検索条件_施設入所区分_入所 = ""

            If .chk通所.Checked Then
                m検索条件_施設入所区分_通所 = "通所"
            End If
            If .chkショート.Checked Then
                m検索条件_施設入所区分_ショート = "ショート"
            End If
            If .chk入所.Checked Then
                m検索条件_施設入所区分_入所 = "入所"
            End If

            If b検索条件Change Then
                make利用者リスト()
            End If

            ' Has the base class reload the list; the totals below read the base class's data list
            ' afterwards.
            Reload画面上のリスト(True)


            ' Fresh 18 zeros for each recount. Only rows built in the monthly total modes carry
            ' meal counts, so in the other modes the totals stay zero while their panels are
            ' hidden.
            ReDim mTotal食数(17)
            If Me.一覧データリスト IsNot Nothing Then
                For Each x As c一覧表示_データクラス In Me.一覧データリスト
                    '朝
                    mTotal食数(0) += x.食事管理情報_食数_普通食_朝              '普通食
                    ' Each meal's subtotal (indexes 5, 11, 17) is recomputed on every row from the
                    ' first four categories and leaves out 食止め. For example, one row with
                    ' breakfast 普通食 1 and another with 療養食 1 and 食止め 1 give (0)=1, (2)=1, (4)=1
                    ' and (5)=2.
                    mTotal食数(1) += x.食事管理情報_食数_流動食_朝  '流動食
                    mTotal食数(2) += x.食事管理情報_食数_療養食_朝  '療養食
                    mTotal食数(3) += x.食事管理情報_食数_その他_朝  'その他
                    mTotal食数(4) += x.食事管理情報_食数_食止め_朝  '食止め
                    mTotal食数(5) = mTotal食数(0) + mTotal食数(1) + mTotal食数(2) + mTotal食数(3)  '小計
                    '昼
                    mTotal食数(6) += x.食事管理情報_食数_普通食_昼              '普通食
                    mTotal食数(7) += x.食事管理情報_食数_流動食_昼  '流動食
                    mTotal食数(8) += x.食事管理情報_食数_療養食_昼  '療養食
                    mTotal食数(9) += x.食事管理情報_食数_その他_昼  'その他
                    mTotal食数(10) += x.食事管理情報_食数_食止め_昼  '食止め
                    mTotal食数(11) = mTotal食数(6) + mTotal食数(7) + mTotal食数(8) + mTotal食数(9)  '小計
                    '夕
                    mTotal食数(12) += x.食事管理情報_食数_普通食_夕              '普通食
                    mTotal食数(13) += x.食事管理情報_食数_流動食_夕  '流動食
                    mTotal食数(14) += x.食事管理情報_食数_療養食_夕  '療養食
                    mTotal食数(15) += x.食事管理情報_食数_その他_夕  'その他
                    mTotal食数(16) += x.食事管理情報_食数_食止め_夕  '食止め
                    mTotal食数(17) = mTotal食数(12) + mTotal食数(13) + mTotal食数(14) + mTotal食数(15)  '小計
                Next
            End If

            ' Each label gets its count right-aligned in four characters.
            For i = 0 To mTotal食数.Length - 1
                mLabel朝昼夕別月計(i).Text = get食数_表示文字列(mTotal食数(i))
            Next
            ' Per-category totals across breakfast, lunch and dinner; for example 普通食 counts of 3,
            ' 4 and 5 show as "  12 食".
            .Label69.Text = get食数_表示文字列(mTotal食数(0) + mTotal食数(6) + mTotal食数(12), 4, "", " 食")
            .Label68.Text = get食数_表示文字列(mTotal食数(1) + mTotal食数(7) + mTotal食数(13), 4, "", " 食")
            .Label67.Text = get食数_表示文字列(mTotal食数(2) + mTotal食数(8) + mTotal食数(14), 4, "", " 食")
            .Label66.Text = get食数_表示文字列(mTotal食数(3) + mTotal食数(9) + mTotal食数(15), 4, "", " 食")
            .Label64.Text = get食数_表示文字列(mTotal食数(4) + mTotal食数(10) + mTotal食数(16), 4, "", " 食")
            .Label65.Text = get食数_表示文字列(mTotal食数(5) + mTotal食数(11) + mTotal食数(17), 4, "", " 食")

        End With

    End Sub

    ''' <summary>
    ''' Formats a count right-aligned: Format "###0" gives at least one digit, 14 spaces are put in
    ''' front and the rightmost i桁数 characters are kept, so 7 becomes "   7". A value wider than i桁数
    ''' keeps only its last digits, so 12345 at width 4 shows "2345".
    ''' </summary>
    Private Function get食数_表示文字列(ByVal i数値 As Integer, Optional ByVal i桁数 As Integer = 4, _
                                      Optional ByVal prefix As String = "", Optional ByVal suffix As String = "") As String
        Return (prefix & Microsoft.VisualBasic.Right("              " & Format(i数値, "###0"), i桁数) & suffix)
    End Function
    '----------------------------------------------------------------------------------------------------
    '一覧
    '----------------------------------------------------------------------------------------------------
    Private Sub クライアントForm_lst一覧Click(ByVal Index As Integer, ByRef obj As c一覧ComboData)

        If mPageNo = en画面モード.日付別表示_全利用者 Then
            mFirstCare_共通情報.Selected利用者Key = obj.内部キー
        End If

    End Sub
    '-----------------------------------------------------------------------------------------------------
    Public Overrides Sub SetData1行分(ByVal id As c一覧表示_データクラス)
        If id.利用者キャッシュデータ Is Nothing Then

        Else

        End If

    End Sub
    '-----------------------------------------------------------------------------------------------------
    Public Overrides Function Is条件_一致(ByVal id As c一覧表示_データクラス) As Boolean
        Dim IsOK As Boolean = MyBase.Is条件_一致(id)
        ' In the monthly total modes the filters were already applied while counting, so only the
        ' base result counts here.
        If mPageNo = en画面モード.月別表示_日付毎 OrElse mPageNo = en画面モード.月別表示_利用者毎 Then Return IsOK
        If IsOK Then
            With id
                If mPageNo = en画面モード.日付別表示_全利用者 Then
                    ' The per-day mode also requires the row's date to equal the chosen date,
                    ' unless isNullDate reports the chosen date as empty.
                    If Not isNullDate(m検索条件_対象年月日) AndAlso m検索条件_対象年月日 <> .食事管理情報_対象年月日 Then IsOK = False    '対象年月日  
                End If

                ' Rows hold the remark text instead of the kind when the kind contains "他", so
                ' this comparison matches the remark items that make利用者リスト adds to the combos.
                If "" <> m検索条件_食種区分 AndAlso m検索条件_食種区分 <> .食事管理情報_食種区分_朝 _
                      AndAlso m検索条件_食種区分 <> .食事管理情報_食種区分_昼 AndAlso m検索条件_食種区分 <> .食事管理情報_食種区分_夕 Then IsOK = False '食種区分  

                If "" <> m検索条件_主食区分 AndAlso m検索条件_主食区分 <> .食事管理情報_主食区分_朝 _
                      AndAlso m検索条件_主食区分 <> .食事管理情報_主食区分_昼 AndAlso m検索条件_主食区分 <> .食事管理情報_主食区分_夕 Then IsOK = False '主食区分  

                If "" <> m検索条件_副食形態 AndAlso m検索条件_副食形態 <> .食事管理情報_副食形態_朝 _
                      AndAlso m検索条件_副食形態 <> .食事管理情報_副食形態_昼 AndAlso m検索条件_副食形態 <> .食事管理情報_副食形態_夕 Then IsOK = False '副食形態  

                ' The service check runs only when at least one checkbox is ticked; the row then
                ' passes if its 利用サービス equals any ticked service.
                If "" <> m検索条件_施設入所区分_通所 OrElse "" <> m検索条件_施設入所区分_ショート OrElse "" <> m検索条件_施設入所区分_入所 Then
                    Dim i利用サービスの指定がある As Boolean = False
                    If "" <> m検索条件_施設入所区分_通所 Then
                        If m検索条件_施設入所区分_通所 = .食事管理情報_利用サービス Then
                            i利用サービスの指定がある = True
                        End If
                    End If
                    If "" <> m検索条件_施設入所区分_ショート Then
                        If m検索条件_施設入所区分_ショート = .食事管理情報_利用サービス Then
                            i利用サービスの指定がある = True
                        End If
                    End If
                    If "" <> m検索条件_施設入所区分_入所 Then
                        If m検索条件_施設入所区分_入所 = .食事管理情報_利用サービス Then
                            i利用サービスの指定がある = True
                        End If
                    End If
                    If Not i利用サービスの指定がある Then
                        IsOK = False
                    End If
                End If

                ' The building text of a row is filled from a room reservation covering that day;
                ' rows without one hold "" and fail any building filter.
                If "" <> m検索条件_建物区分 AndAlso m検索条件_建物区分 <> .食事管理情報_建物区分 Then IsOK = False  '建物区分  

            End With
        End If
        Return IsOK

    End Function

    '-----------------------------------------------------------------------------------------------------
    Private Sub 行データ作成_月別表示_日付別と利用者利用者別(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)

        Dim cl基本色 As Color = Color.Black
        Dim cl介護予防 As Color = PropIni.Get介護予防_文字色()

        ' Red marks a resident without a 被保険者証 number, and the 介護予防 colour comes from PropIni.
        Dim c朝昼夕別色 As Color = cl基本色
        If "" = id.被保険者証データ.HihoNo Then
            c朝昼夕別色 = Color.Red
        ElseIf id.被保険者証データ.IsYobo Then
            c朝昼夕別色 = cl介護予防
        End If

        Dim i As Integer = 2    '朝昼夕別 列基準位置
        '----------------------------------
        If mPageNo = en画面モード.月別表示_利用者毎 Then
            If 0 < id.食事管理情報_食数_療養食_朝 OrElse 0 < id.食事管理情報_食数_療養食_昼 OrElse 0 < id.食事管理情報_食数_療養食_夕 Then
                c朝昼夕別色 = Color.Green
            ElseIf 0 < id.食事管理情報_食数_食止め_朝 OrElse 0 < id.食事管理情報_食数_食止め_昼 OrElse 0 < id.食事管理情報_食数_食止め_夕 Then
                c朝昼夕別色 = Color.FromArgb(192, 0, 0)
            End If

            Create表示項目(cd, String.Format("{0} {1}", "", id.Dis利用者名), i, c朝昼夕別色, False, False, 9)

        Else
            ' The per-day monthly mode replaces the row object with one that carries the date
            ' text, so the resident key set in Display1行分 is not kept.
            cd = New c一覧ComboData(False, "", "", fc.d日付関係.和暦YMD(id.食事管理情報_対象年月日, False))

            Dim c曜日色 As Color = Color.Black
            ' Holidays and Sundays are dark red and Saturdays blue; the holiday test comes first.
            If mCashManager.Holiday.IsHoliday(id.食事管理情報_対象年月日) Then
                c曜日色 = Color.FromArgb(192, 0, 0)
            Else
                If "土曜日" = fc.d日付関係.曜日_String(id.食事管理情報_対象年月日) Then
                    c曜日色 = Color.Blue
                ElseIf "日曜日" = fc.d日付関係.曜日_String(id.食事管理情報_対象年月日) Then
                    c曜日色 = Color.FromArgb(192, 0, 0)
                End If
            End If

            Create表示項目(cd, fc.d日付関係.和暦MD(id.食事管理情報_対象年月日, False) & fc.d日付関係.曜日_カッコつき1文字(id.食事管理情報_対象年月日), i, c曜日色, False, False, 9)
        End If
        '----------------------------------

        Dim i食数基準位置_朝昼夕 As Integer
        ' Column starts work out as follows: breakfast at 206; after each meal 22 − 2×meal index
        ' is added, so lunch starts at 228 + 191 = 419 and dinner at 248 + 382 = 630. Inside a
        ' meal the four counts sit 31 apart (206, 237, 268, 299).
        Dim i全食事列間隔 As Integer = 206
        Dim i行間隔 As Integer = 31
        Dim i朝昼夕小計列間隔 As Integer = 191 '小計行
        Dim i列補正 As Integer = 0

        ' Jagged array of three meals by four categories (普通食, 流動食, 療養食, その他); 食止め is kept apart
        ' and not added into the subtotal.
        Dim i食数(2)() As Integer

        i食数(0) = {id.食事管理情報_食数_普通食_朝, id.食事管理情報_食数_流動食_朝, id.食事管理情報_食数_療養食_朝, id.食事管理情報_食数_その他_朝}
        i食数(1) = {id.食事管理情報_食数_普通食_昼, id.食事管理情報_食数_流動食_昼, id.食事管理情報_食数_療養食_昼, id.食事管理情報_食数_その他_昼}
        i食数(2) = {id.食事管理情報_食数_普通食_夕, id.食事管理情報_食数_流動食_夕, id.食事管理情報_食数_療養食_夕, id.食事管理情報_食数_その他_夕}

        For i朝昼夕 = 0 To i食数.Length - 1

            i食数基準位置_朝昼夕 = 0
            If 0 = i朝昼夕 Then
                i = i全食事列間隔
            ElseIf 1 = i朝昼夕 Then
                i = i全食事列間隔 + i朝昼夕小計列間隔 + i列補正
            ElseIf 2 = i朝昼夕 Then
                i = i全食事列間隔 + i朝昼夕小計列間隔 * 2 + i列補正 * 2
            End If

            For ii As Integer = 0 To i食数(i朝昼夕).Length - 1
                c朝昼夕別色 = Color.Black
                ' The third category (療養食) is drawn in green.
                If 2 = ii Then '療養食
                    c朝昼夕別色 = Color.Green
                End If

                ' Running sum of the four categories for this meal's subtotal.
                i食数基準位置_朝昼夕 = i食数基準位置_朝昼夕 + i食数(i朝昼夕)(ii)
                Create表示項目(cd, edit食数(i食数(i朝昼夕)(ii)), i, c朝昼夕別色, False, False, 9)
                i = i + i行間隔
            Next
            ' After the loop i is one step past the last count (330 for breakfast), and the
            ' subtotal is drawn 2 to the left of it, at 328.
            Create表示項目(cd, ":" & edit食数(i食数基準位置_朝昼夕), i - 2, Color.Blue, False, False, 9)
            '----------------------------------
            Dim i食止め(2) As Integer
            i食止め(0) = id.食事管理情報_食数_食止め_朝
            i食止め(1) = id.食事管理情報_食数_食止め_昼
            i食止め(2) = id.食事管理情報_食数_食止め_夕

            c朝昼夕別色 = Color.FromArgb(192, 0, 0)
            ' 食止め sits 33 further on, at 363 for breakfast.
            i = i + 33
            Create表示項目(cd, edit食数(i食止め(i朝昼夕)), i, c朝昼夕別色, False, False, 9)
            '----------------------------------
            i全食事列間隔 = i全食事列間隔 + (22 + i朝昼夕 * -2)
        Next

        '----------------------------------------------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Four-character count cell: zero shows as "  --", and other values are right-aligned with
    ''' Format "##0", for example 5 as "   5" and 123 as " 123".
    ''' </summary>
    Private Function edit食数(ByVal iNum As Integer) As String
        Dim s As String = ""
        If 0 = iNum Then
            s = "  --"
        Else
            s = Microsoft.VisualBasic.Right("    " & Format(iNum, "##0"), 4)
        End If
        Return s
    End Function

    ''' <summary>
    ''' Builds one row of the per-day and per-resident modes: a name or a date, service, building,
    ''' then a text for each of breakfast, lunch and dinner showing the meal kind, staple and
    ''' side-dish form, or a stop notice.
    ''' </summary>
    Private Sub 行データ作成_日付別表示_全利用者と基準年月(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)

        Dim cl基本色 As Color = Color.Black
        Dim cl介護予防 As Color = PropIni.Get介護予防_文字色()

        Dim c利用者色 As Color = cl基本色
        If "" = id.被保険者証データ.HihoNo Then
            c利用者色 = Color.Red
        ElseIf id.被保険者証データ.IsYobo Then
            c利用者色 = cl介護予防
        End If

        ' Fixed horizontal positions: name or date at 2, service at 93, building at 150, breakfast
        ' 296, lunch 517, dinner 740.
        Dim i As Integer = 2    '利用者列基準位置
        '----------------------------------
        If mPageNo = en画面モード.日付別表示_全利用者 Then
            Create表示項目(cd, String.Format("{0} {1}", "", id.Dis利用者名), i, c利用者色, False, False, 9)

        ElseIf mPageNo = en画面モード.利用者別表示_基準年月 Then '利用者毎
            ' The per-resident mode replaces the row object with one carrying the date text.
            cd = New c一覧ComboData(False, "", "", fc.d日付関係.和暦YMD(id.食事管理情報_対象年月日, False))

            Dim c曜日色 As Color = Color.Black
            If mCashManager.Holiday.IsHoliday(id.食事管理情報_対象年月日) Then
                c曜日色 = Color.FromArgb(192, 0, 0)
            Else
                If "土曜日" = fc.d日付関係.曜日_String(id.食事管理情報_対象年月日) Then
                    c曜日色 = Color.Blue
                ElseIf "日曜日" = fc.d日付関係.曜日_String(id.食事管理情報_対象年月日) Then
                    c曜日色 = Color.FromArgb(192, 0, 0)
                End If
            End If

            Create表示項目(cd, fc.d日付関係.和暦MD(id.食事管理情報_対象年月日, False) & fc.d日付関係.曜日_カッコつき1文字(id.食事管理情報_対象年月日), i, c曜日色, False, False, 9)
        End If

        '----------------------------------
        i = 93  '施設入所区分
        Create表示項目(cd, id.食事管理情報_利用サービス, i, cl基本色, False, False, 9)
        '----------------------------------
        i = 150 '建物区分
        Create表示項目(cd, id.食事管理情報_建物区分, i, cl基本色, False, False, 9)
        '----------------------------------
        Dim c朝昼夕色 As Color = cl基本色
        Dim s表示 As String = ""

        ' With the flag set True here, the meal text is built from the 食種区分 fields and the red
        ' colour comes from the 療養食 kind.
        Dim Is約束食事箋表示 As Boolean = True '約束食事箋を一括で変換できるフラグ


        ' Field widths in characters: meal kind 6, staple 3, side-dish form 4; full-width spaces
        ' pad shorter values.
        Dim i食種区分 As Integer = 6
        Dim i主食区分 As Integer = 3
        Dim i副食形態 As Integer = 4

        Dim s食種区分 As String = ""
        If "中止" = id.食事管理情報_区分_朝 Then
            ' A stopped meal shows only the first three characters of the stop reason between the
            ' dashes.
            s表示 = "　－－（中止：" & Mid(id.食事管理情報_区分_理由_朝, 1, 3) & "）－－"
        Else
            If Is約束食事箋表示 Then
                ' Red is used when the 療養食 kind is not empty once "請求対象外" is removed, so a value
                ' of only "請求対象外" stays black.
                If "" <> Replace(id.食事管理情報_食種区分_療養食_朝, "請求対象外", "") Then
                    c朝昼夕色 = Color.FromArgb(192, 0, 0)
                End If

                ' The kind text from Mid_指定文字直前まで has "特別な場合の" and "濃厚" removed and is cut to six
                ' characters; for example 経管用濃厚流動食 becomes 経管用流動食.
                s食種区分 = Mid(Replace(Replace(fc.s文字関係.Mid_指定文字直前まで(id.食事管理情報_食種区分_朝, "（"), "特別な場合の", ""), "濃厚", ""), 1, 6)
            Else
                If id.食事管理情報_約束食事箋名_朝_Is療養食 Then
                    c朝昼夕色 = Color.FromArgb(192, 0, 0)
                End If
                s食種区分 = Replace(id.食事管理情報_約束食事箋名_朝, " ", "　")
            End If

            If "" <> s食種区分 Then
                s表示 = Mid(Microsoft.VisualBasic.Right("　　　　　　" & s食種区分, i食種区分), 1, i食種区分) & "："
                s表示 = s表示 & Mid(id.食事管理情報_主食区分_朝 & "　　　", 1, i主食区分) & "・"
                s表示 = s表示 & Mid(id.食事管理情報_副食形態_朝 & "　　　", 1, i副食形態)
            End If
        End If
        i = 296 '朝食
        Create表示項目(cd, s表示, i, c朝昼夕色, False, False, 9)
        '----------------------------------
        c朝昼夕色 = cl基本色
        If "中止" = id.食事管理情報_区分_昼 Then
            s表示 = "　－－（中止：" & Mid(id.食事管理情報_区分_理由_昼, 1, 3) & "）－－"
        Else
            If Is約束食事箋表示 Then
                If "" <> Replace(id.食事管理情報_食種区分_療養食_昼, "請求対象外", "") Then
                    c朝昼夕色 = Color.FromArgb(192, 0, 0)
                End If

                s食種区分 = Mid(Replace(Replace(fc.s文字関係.Mid_指定文字直前まで(id.食事管理情報_食種区分_昼, "（"), "特別な場合の", ""), "濃厚", ""), 1, 6)
            Else
                If id.食事管理情報_約束食事箋名_昼_Is療養食 Then
                    c朝昼夕色 = Color.FromArgb(192, 0, 0)
                End If
                s食種区分 = Replace(id.食事管理情報_約束食事箋名_昼, " ", "　")
            End If
            If "" <> s食種区分 Then
                s表示 = Mid(Microsoft.VisualBasic.Right("　　　　　　" & s食種区分, i食種区分), 1, i食種区分) & "："
                s表示 = s表示 & Mid(id.食事管理情報_主食区分_昼 & "　　　", 1, i主食区分) & "・"
                s表示 = s表示 & Mid(id.食事管理情報_副食形態_昼 & "　　　", 1, i副食形態)
            Else
                s表示 = ""
            End If
        End If
        i = 517 '中食
        Create表示項目(cd, s表示, i, c朝昼夕色, False, False, 9)
        '----------------------------------
        c朝昼夕色 = cl基本色
        ' Dinner follows the same steps as lunch, including the reset of s表示.
        If "中止" = id.食事管理情報_区分_夕 Then
            s表示 = "　－－（中止：" & Mid(id.食事管理情報_区分_理由_夕, 1, 3) & "）－－"
        Else
            If Is約束食事箋表示 Then
                If "" <> Replace(id.食事管理情報_食種区分_療養食_夕, "請求対象外", "") Then
                    c朝昼夕色 = Color.FromArgb(192, 0, 0)
                End If
                s食種区分 = Mid(Replace(Replace(fc.s文字関係.Mid_指定文字直前まで(id.食事管理情報_食種区分_夕, "（"), "特別な場合の", ""), "濃厚", ""), 1, 6)
            Else
                If id.食事管理情報_約束食事箋名_夕_Is療養食 Then
                    c朝昼夕色 = Color.FromArgb(192, 0, 0)
                End If
                s食種区分 = Replace(id.食事管理情報_約束食事箋名_夕, " ", "　")
            End If
            If "" <> s食種区分 Then
                s表示 = Mid(Microsoft.VisualBasic.Right("　　　　　　" & s食種区分, i食種区分), 1, i食種区分) & "："
                s表示 = s表示 & Mid(id.食事管理情報_主食区分_夕 & "　　　", 1, i主食区分) & "・"
                s表示 = s表示 & Mid(id.食事管理情報_副食形態_夕 & "　　　", 1, i副食形態)
            Else
                s表示 = ""
            End If
        End If
        i = 740 '夕食
        Create表示項目(cd, s表示, i, c朝昼夕色, False, False, 9)


        '----------------------------------------------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Row callback from the base class: sets a blank row first, then fills it according to the
    ''' mode.
    ''' </summary>
    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)

        cd = New c一覧ComboData(False, "", "  ", " ")

        ' Outside the per-day monthly mode a row without a cached resident stays blank; the
        ' per-day monthly rows go on because their resident entry is only set when the cache has
        ' more than one resident.
        If mPageNo <> en画面モード.月別表示_日付毎 AndAlso id.利用者キャッシュデータ Is Nothing Then
            Exit Sub
        End If

        ' The resident's PK_Key becomes the row's internal key, which クライアントForm_lst一覧Click reads
        ' in the per-day mode.
        cd = New c一覧ComboData(False, "", "  ", id.利用者キャッシュデータ.PK_Key)


        cd.表示テキスト情報 = New List(Of cComboData.ComboTextItem)

        If mPageNo = en画面モード.日付別表示_全利用者 Then
            行データ作成_日付別表示_全利用者と基準年月(cd, id)
        ElseIf mPageNo = en画面モード.利用者別表示_基準年月 Then
            行データ作成_日付別表示_全利用者と基準年月(cd, id)
        ElseIf mPageNo = en画面モード.月別表示_日付毎 Then
            行データ作成_月別表示_日付別と利用者利用者別(cd, id)
        ElseIf mPageNo = en画面モード.月別表示_利用者毎 Then
            行データ作成_月別表示_日付別と利用者利用者別(cd, id)
        End If

    End Sub


    ''' <summary>
    ''' Turns the cached meal records into list rows for the current mode and date range and passes
    ''' them to Make初期データリスト. The first call, or one after the cache was cleared, also reads the
    ''' table and refills the filter combos.
    ''' </summary>
    Private Sub make利用者リスト()
        ' Shows the wait cursor over the main frame until the Using block ends.
        Using cWaitカーソル As New cWaitカーソル(Run.メインフレームForm, True)

            ' The table is read only when the cache is empty; later date changes reuse it.
            If m全利用者分_食事管理情報データリスト Is Nothing Then
                m全利用者分_食事管理情報データリスト = New List(Of List(Of cデータ_食事管理情報))


                Dim s検索SQL As String = ""
                Dim sql特別食食種その他 As New cSqlString : Dim sql特別食主食他 As New cSqlString : Dim sql特別食付加食他 As New cSqlString

                If mPageNo = en画面モード.利用者別表示_基準年月 Then
                    ' The per-resident mode reads only the selected resident's records; the other
                    ' modes read the whole table.
                    s検索SQL = mV4_Ado.SQL_検索_FK_利用者(mFirstCare_共通情報.Selected利用者Key, False)
                End If

                For Each o As cAdo In New SelectAll("T_予定管理_食事箋_連絡票", s検索SQL, "", Nothing)
                    Dim d As New cデータ_食事管理情報
                    o.Load_1レコード(d, cデータ_食事管理情報.MyPublicFieldList)
                    ' Records with no resident key or an invalid resident are skipped.
                    If "" = d.利用者キャッシュデータ.PK_Key Then Continue For
                    If Not d.利用者キャッシュデータ.IsYuko Then Continue For
                    d.作成日時 = o.GetDate("レコード作成情報")

                    ' Kinds containing "他" contribute their remark text, collected here and
                    ' appended to the combos below so those remarks can be chosen as filters.
                    If 0 < InStr(d.食種区分, "他") Then
                        sql特別食食種その他.Add(d.食種区分_その他_備考, True, "", ",", "")
                    End If
                    If 0 < InStr(d.主食区分, "他") Then
                        sql特別食主食他.Add(d.主食区分_他_備考, True, "", ",", "")
                    End If
                    If 0 < InStr(d.副食形態, "他") Then
                        sql特別食付加食他.Add(d.副食形態_他_備考, True, "", ",", "")
                    End If
                    ' Groups records by FK_利用者 with a linear search over the groups; each group is
                    ' identified by its first record's resident.
                    Dim IisFind As Boolean = False
                    For Each dt As List(Of cデータ_食事管理情報) In m全利用者分_食事管理情報データリスト
                        If 0 < dt.Count Then
                            If dt(0).FK_利用者 = d.FK_利用者 Then
                                dt.Add(d)
                                IisFind = True
                                Exit For
                            End If
                        End If
                    Next
                    If Not IisFind Then
                        Dim d2 As New List(Of cデータ_食事管理情報)
                        d2.Add(d)
                        m全利用者分_食事管理情報データリスト.Add(d2)
                    End If
                Next

                ' Suppresses the filter handlers while makeCombo clears and reselects index 0 and
                ' the remark items and earlier selections are restored.
                mIsIgnoreEvent = True
                makeCombo()
                If 0 < sql特別食食種その他.List.Length Then
                    With クライアントForm.cmb食種区分.Items
                        For Each s As String In sql特別食食種その他.List
                            ' Remark items show a "(その他)" or "(他)" prefix but keep the bare remark
                            ' as their internal key, which is what the rows and set食数_食事 compare
                            ' against.
                            .Add(New cComboData("(その他)" & s, s))
                        Next
                    End With
                End If
                If 0 < sql特別食主食他.List.Length Then
                    With クライアントForm.cmb主食区分.Items
                        For Each s As String In sql特別食主食他.List
                            .Add(New cComboData("(他)" & s, s))
                        Next
                    End With
                End If
                If 0 < sql特別食付加食他.List.Length Then
                    With クライアントForm.cmb副食形態.Items
                        For Each s As String In sql特別食付加食他.List
                            .Add(New cComboData("(他)" & s, s))
                        Next
                    End With
                End If
                ' Reselects each combo's previous filter key if it still exists and stores the key
                ' that ends up selected.
                m検索条件_食種区分 = select検索条件(クライアントForm.cmb食種区分, m検索条件_食種区分)
                m検索条件_主食区分 = select検索条件(クライアントForm.cmb主食区分, m検索条件_主食区分)
                m検索条件_副食形態 = select検索条件(クライアントForm.cmb副食形態, m検索条件_副食形態)
                m検索条件_建物区分 = select検索条件(クライアントForm.cmb建物区分, m検索条件_建物区分)
                mIsIgnoreEvent = False
            End If

            ' The per-day mode covers only the chosen day; every other mode covers the whole month
            ' from 月初 to 月末.
            Dim D年月1日 As DateTime = m検索条件_対象年月日
            Dim Date終了 As DateTime = D年月1日

            If Not mPageNo = en画面モード.日付別表示_全利用者 Then
                D年月1日 = fc.d日付関係.月初(D年月1日)
                Date終了 = fc.d日付関係.月末(D年月1日)
            End If

            Dim list部屋情報 As New List(Of cデータ_予約情報)
            Dim sWhere予約 As String
            ' Selects reservations overlapping the range: either end of the range falls inside a
            ' reservation, or a reservation starts inside the range.
            sWhere予約 = String.Format("(('{0}' Between [開始日] And [終了日]) Or ('{1}' Between [開始日] And [終了日]) Or ([開始日] Between '{0}' And '{1}'))", D年月1日, Date終了)

            For Each o As cAdo In New SelectAll("T_施設利用管理_部屋予約", sWhere予約, "", Nothing)
                Dim d As New cデータ_予約情報
                d.LoadData_Ado(o)
                list部屋情報.Add(d)
            Next

            Dim iChack利用者数 As Integer

            Dim list As New List(Of c一覧表示_データクラス)
            iChack利用者数 = 0
            ' Rows per day and resident for the first two modes; the per-day mode runs this loop
            ' once, while the per-resident mode runs it for each day of the month.
            If mPageNo = en画面モード.日付別表示_全利用者 OrElse mPageNo = en画面モード.利用者別表示_基準年月 Then
                For d1 As Integer = fc.d日付関係.日付D_Int(D年月1日) To fc.d日付関係.日付D_Int(Date終了)
                    Dim Date1日 As Date = fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(D年月1日), d1)

                    For Each l利用者リスト As List(Of cデータ_食事管理情報) In m全利用者分_食事管理情報データリスト
                        If l利用者リスト Is Nothing Then Continue For
                        If 0 = l利用者リスト.Count Then Continue For

                        ' Picks, per meal, the resident's record that Get日付_範囲内 returns for this
                        ' date; the first of breakfast, lunch and dinner that exists supplies the
                        ' service for the row.
                        Dim d朝 As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(l利用者リスト, Date1日, "朝")
                        Dim d昼 As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(l利用者リスト, Date1日, "昼")
                        Dim d夕 As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(l利用者リスト, Date1日, "夕")

                        Dim D1件 As cデータ_食事管理情報 = d朝
                        If D1件 Is Nothing Then D1件 = d昼
                        If D1件 Is Nothing Then D1件 = d夕

                        ' A resident with no record for the day is dropped in the per-day mode;
                        ' the per-resident mode keeps a blank row for that date and counts it in
                        ' iChack利用者数 for the usage-day figure.
                        If D1件 Is Nothing Then
                            If mPageNo = en画面モード.利用者別表示_基準年月 Then
                                iChack利用者数 = iChack利用者数 + 1
                                Dim data As New c一覧表示_データクラス
                                With data

                                    .利用者キャッシュデータ = l利用者リスト(0).利用者キャッシュデータ
                                    .内部キー_FK_利用者 = .利用者キャッシュデータ.PK_Key
                                    .Dis利用者名 = .利用者キャッシュデータ.simei

                                    .食事管理情報_対象年月日 = Date1日
                                    .食事管理情報_基準年月_初日 = fc.d日付関係.月初(.食事管理情報_対象年月日)

                                End With
                                list.Add(data)
                            End If

                        Else

                            Dim data As New c一覧表示_データクラス
                            With data

                                .利用者キャッシュデータ = l利用者リスト(0).利用者キャッシュデータ
                                .内部キー_FK_利用者 = .利用者キャッシュデータ.PK_Key
                                .Dis利用者名 = .利用者キャッシュデータ.simei

                                .食事管理情報_対象年月日 = Date1日
                                .食事管理情報_基準年月_初日 = fc.d日付関係.月初(.食事管理情報_対象年月日)
                                '-------------------------------------------------------------------------------------------------------
                                .食事管理情報_利用サービス = D1件.利用サービス
                                ' The building stays empty unless a room reservation covers the
                                ' day.
                                .食事管理情報_建物区分 = ""

                                '-------------------------------------------------------------------------------------------
                                If d朝 IsNot Nothing Then
                                    .食事管理情報_区分_朝 = d朝.区分
                                    .食事管理情報_区分_理由_朝 = d朝.区分_理由

                                    ' A stopped meal keeps only its status and reason, so the
                                    ' kind, staple and side-dish fields stay empty.
                                    If "中止" <> .食事管理情報_区分_朝 Then
                                        .食事管理情報_食種区分_朝 = d朝.食種区分
                                        ' Kinds containing "他" are replaced by their remark text,
                                        ' both for display and for the filter match in Is条件_一致.
                                        If 0 < InStr(d朝.食種区分, "他") Then
                                            .食事管理情報_食種区分_朝 = d朝.食種区分_その他_備考
                                        End If
                                        .食事管理情報_主食区分_朝 = d朝.主食区分
                                        If 0 < InStr(d朝.主食区分, "他") Then
                                            .食事管理情報_主食区分_朝 = d朝.主食区分_他_備考
                                        End If
                                        .食事管理情報_副食形態_朝 = d朝.副食形態
                                        If 0 < InStr(d朝.副食形態, "他") Then
                                            .食事管理情報_副食形態_朝 = d朝.副食形態_他_備考
                                        End If

                                        .食事管理情報_食種区分_療養食_朝 = d朝.請求加算対象_種類

                                        ' Resolves the 約束食事箋 number through the master; the meal
                                        ' counts as 療養食 when 療養食算定有無 converts to 2.
                                        Dim 朝約束 = cデータ_約束食事箋.f_FindDic約束食事箋マスター(mDic約束食事箋マスター, d朝.約束食事箋番号)
                                        .食事管理情報_約束食事箋名_朝 = 朝約束._p約束食事箋_表示短縮名

                                        .食事管理情報_約束食事箋名_朝_Is療養食 = (2 = fc.ToInt(朝約束.療養食算定有無, False))


                                    End If
                                End If

                                If d昼 IsNot Nothing Then
                                    .食事管理情報_区分_昼 = d昼.区分
                                    .食事管理情報_区分_理由_昼 = d昼.区分_理由

                                    If "中止" <> .食事管理情報_区分_昼 Then
                                        .食事管理情報_食種区分_昼 = d昼.食種区分
                                        If 0 < InStr(d昼.食種区分, "他") Then
                                            .食事管理情報_食種区分_昼 = d昼.食種区分_その他_備考
                                        End If
                                        .食事管理情報_主食区分_昼 = d昼.主食区分
                                        If 0 < InStr(d昼.主食区分, "他") Then
                                            .食事管理情報_主食区分_昼 = d昼.主食区分_他_備考
                                        End If
                                        .食事管理情報_副食形態_昼 = d昼.副食形態
                                        If 0 < InStr(d昼.副食形態, "他") Then
                                            .食事管理情報_副食形態_昼 = d昼.副食形態_他_備考
                                        End If

                                        .食事管理情報_食種区分_療養食_昼 = d昼.請求加算対象_種類

                                        .食事管理情報_約束食事箋名_昼 = cデータ_約束食事箋.f_FindDic約束食事箋マスター(mDic約束食事箋マスター, d昼.約束食事箋番号).短縮名称_約束食事箋

                                        Dim 昼約束 = cデータ_約束食事箋.f_FindDic約束食事箋マスター(mDic約束食事箋マスター, d昼.約束食事箋番号)
                                        .食事管理情報_約束食事箋名_昼 = 昼約束._p約束食事箋_表示短縮名

                                        .食事管理情報_約束食事箋名_昼_Is療養食 = (2 = fc.ToInt(昼約束.療養食算定有無, False))

                                    End If
                                End If

                                If d夕 IsNot Nothing Then
                                    .食事管理情報_区分_夕 = d夕.区分
                                    .食事管理情報_区分_理由_夕 = d夕.区分_理由

                                    If "中止" <> .食事管理情報_区分_夕 Then
                                        .食事管理情報_食種区分_夕 = d夕.食種区分
                                        If 0 < InStr(d夕.食種区分, "他") Then
                                            .食事管理情報_食種区分_夕 = d夕.食種区分_その他_備考
                                        End If
                                        .食事管理情報_主食区分_夕 = d夕.主食区分
                                        If 0 < InStr(d夕.主食区分, "他") Then
                                            .食事管理情報_主食区分_夕 = d夕.主食区分_他_備考
                                        End If
                                        .食事管理情報_副食形態_夕 = d夕.副食形態
                                        If 0 < InStr(d夕.副食形態, "他") Then
                                            .食事管理情報_副食形態_夕 = d夕.副食形態_他_備考
                                        End If

                                        .食事管理情報_食種区分_療養食_夕 = d夕.請求加算対象_種類

                                        Dim 夕約束 = cデータ_約束食事箋.f_FindDic約束食事箋マスター(mDic約束食事箋マスター, d夕.約束食事箋番号)
                                        .食事管理情報_約束食事箋名_夕 = 夕約束._p約束食事箋_表示短縮名

                                        .食事管理情報_約束食事箋名_夕_Is療養食 = (2 = fc.ToInt(夕約束.療養食算定有無, False))

                                    End If
                                End If

                                ' Defaults to "通所"; the first reservation covering the day sets
                                ' the building and switches this to ショート when its 利用形態 contains
                                ' that word, otherwise to 入所.
                                .食事管理情報_施設入所区分 = "通所"
                                For Each d As cデータ_予約情報 In list部屋情報
                                    If d.FK_利用者 <> .内部キー_FK_利用者 Then Continue For
                                    If d.開始日 <= .食事管理情報_対象年月日 AndAlso .食事管理情報_対象年月日 <= d.終了日 Then
                                        Dim r部屋 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(d.FK_部屋コード)
                                        ' The building name is looked up from the third character
                                        ' of the room code, followed by a space and the floor
                                        ' information.
                                        .食事管理情報_建物区分 = c登録_NewType_部屋情報画面.Get建物名称(Mid(r部屋.コード, 3, 1)) & " " & r部屋.フロア情報
                                        If 0 < InStr(d.利用形態, "ショート") Then
                                            .食事管理情報_施設入所区分 = "ショート"
                                        Else
                                            .食事管理情報_施設入所区分 = "入所"
                                        End If
                                        Exit For
                                    End If
                                Next

                            End With
                            list.Add(data)


                        End If
                    Next
                Next
            ElseIf mPageNo = en画面モード.月別表示_利用者毎 Then
                ' Per-resident monthly mode: one row per resident, whose count fields add up every
                ' day of the month that passes the filters.
                ReDim mTotal食数(UBound(mTotal食数))
                For Each 利用者食事管理情報リスト As List(Of cデータ_食事管理情報) In m全利用者分_食事管理情報データリスト
                    If 利用者食事管理情報リスト Is Nothing Then Continue For
                    If 0 = 利用者食事管理情報リスト.Count Then Continue For
                    Dim id As New c一覧表示_データクラス
                    id.利用者キャッシュデータ = 利用者食事管理情報リスト(0).利用者キャッシュデータ
                    id.内部キー_FK_利用者 = id.利用者キャッシュデータ.PK_Key
                    id.Dis利用者名 = id.利用者キャッシュデータ.simei
                    ' The row starts excluded and is listed only if at least one day that passed
                    ' the service check has no building filter or a matching building.
                    Dim ib一覧表に追加しない As Boolean = True
                    For d1 As Integer = 1 To fc.d日付関係.日付D_Int(fc.d日付関係.月末(m検索条件_対象年月日))
                        Dim ib食事データあり As Boolean = True
                        Dim D指定日 As DateTime = fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(m検索条件_対象年月日), d1)

                        If "" <> m検索条件_施設入所区分_通所 OrElse "" <> m検索条件_施設入所区分_ショート OrElse "" <> m検索条件_施設入所区分_入所 Then
                            Dim i利用サービスの指定がある As Boolean = False
                            If "" <> m検索条件_施設入所区分_通所 Then
                                If Has利用サービス(利用者食事管理情報リスト, D指定日, m検索条件_施設入所区分_通所) Then
                                    i利用サービスの指定がある = True
                                End If
                            End If
                            If "" <> m検索条件_施設入所区分_ショート Then
                                If Has利用サービス(利用者食事管理情報リスト, D指定日, m検索条件_施設入所区分_ショート) Then
                                    i利用サービスの指定がある = True
                                End If
                            End If
                            If "" <> m検索条件_施設入所区分_入所 Then
                                If Has利用サービス(利用者食事管理情報リスト, D指定日, m検索条件_施設入所区分_入所) Then
                                    i利用サービスの指定がある = True
                                End If
                            End If
                            If Not i利用サービスの指定がある Then
                                ' A day on which no meal has a chosen service is skipped, so it
                                ' neither counts meals nor lists the resident.
                                Continue For
                            End If
                        End If

                        ' The day's building comes from the first reservation of this resident
                        ' covering that day.
                        Dim s建物区分 As String = ""
                        Dim r部屋 As cデータ_NewType_登録_部屋情報
                        For Each d As cデータ_予約情報 In list部屋情報
                            If d.FK_利用者 <> id.利用者キャッシュデータ.PK_Key Then Continue For
                            If d.開始日 <= D指定日 AndAlso D指定日 <= d.終了日 Then
                                r部屋 = mCashManager.Get部屋情報(d.FK_部屋コード)
                                s建物区分 = c登録_NewType_部屋情報画面.Get建物名称(Mid(r部屋.コード, 3, 1)) & " " & r部屋.フロア情報
                                Exit For
                            End If
                        Next
                        ' Counting below goes on for each day that passed the service check,
                        ' whether or not that day's building matched.
                        If "" = m検索条件_建物区分 OrElse s建物区分 = m検索条件_建物区分 Then ib一覧表に追加しない = False

                        Dim d朝 As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(利用者食事管理情報リスト, D指定日, "朝")
                        ' set食数_食事 adds to the row's ByRef counters, so counts accumulate across
                        ' the days of the month.
                        Call set食数_食事(d朝, id.食事管理情報_食数_普通食_朝, id.食事管理情報_食数_流動食_朝, id.食事管理情報_食数_療養食_朝, id.食事管理情報_食数_その他_朝, id.食事管理情報_食数_食止め_朝)
                        Dim d朝おやつ As New cデータ_食事管理情報
                        Call set食数_おやつ(d朝おやつ, id.食事管理情報_食数_普通食_amおやつ, id.食事管理情報_食数_その他_amおやつ, id.食事管理情報_食数_食止め_amおやつ)

                        Dim d昼 As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(利用者食事管理情報リスト, D指定日, "昼")
                        Call set食数_食事(d昼, id.食事管理情報_食数_普通食_昼, id.食事管理情報_食数_流動食_昼, id.食事管理情報_食数_療養食_昼, id.食事管理情報_食数_その他_昼, id.食事管理情報_食数_食止め_昼)
                        Dim d昼おやつ As New cデータ_食事管理情報
                        Call set食数_おやつ(d昼おやつ, id.食事管理情報_食数_普通食_pmおやつ, id.食事管理情報_食数_その他_pmおやつ, id.食事管理情報_食数_食止め_pmおやつ)
                        Dim d夕 As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(利用者食事管理情報リスト, D指定日, "夕")
                        Call set食数_食事(d夕, id.食事管理情報_食数_普通食_夕, id.食事管理情報_食数_流動食_夕, id.食事管理情報_食数_療養食_夕, id.食事管理情報_食数_その他_夕, id.食事管理情報_食数_食止め_夕)
                    Next

                    If Not ib一覧表に追加しない Then
                        list.Add(id)
                    End If

                Next
            ElseIf mPageNo = en画面モード.月別表示_日付毎 Then
                ' Per-day monthly mode: one row per day of the month summing all residents, with
                ' the date in 食事管理情報_対象年月日.
                ReDim mTotal食数(UBound(mTotal食数))
                For i行 As Integer = 1 To fc.d日付関係.日付D_Int(fc.d日付関係.月末(m検索条件_対象年月日))
                    Dim ib食事データあり As Boolean = True
                    Dim D指定日 As DateTime = fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(m検索条件_対象年月日), i行)
                    Dim id As New c一覧表示_データクラス
                    id.食事管理情報_対象年月日 = D指定日
                    ' A resident entry is attached only when the cache holds more than one
                    ' resident, because Display1行分 reads its PK_Key for the row key.
                    If 1 < mCashManager.mRiyosya.Length Then
                        id.利用者キャッシュデータ = mCashManager.mRiyosya(1)
                    End If
                    ' This flag is never set True here, so each day of the month gets a row even
                    ' when its counts are all zero.
                    Dim ib一覧表に追加しない As Boolean = False
                    For Each 利用者食事管理情報リスト As List(Of cデータ_食事管理情報) In m全利用者分_食事管理情報データリスト
                        If 利用者食事管理情報リスト Is Nothing Then Continue For
                        If 0 = 利用者食事管理情報リスト.Count Then Continue For

                        ' Keeps the resident's records only when the building filter is off or the
                        ' resident's building on that day matches; the building does not depend on
                        ' the record, so the records are kept or dropped together.
                        Dim l対象食事管理情報リスト As New List(Of cデータ_食事管理情報)
                        For Each d As cデータ_食事管理情報 In 利用者食事管理情報リスト
                            Dim s建物区分 As String = ""
                            Dim r部屋 As cデータ_NewType_登録_部屋情報
                            For Each d1 As cデータ_予約情報 In list部屋情報
                                If d1.FK_利用者 <> 利用者食事管理情報リスト(0).FK_利用者 Then Continue For
                                If d1.開始日 <= D指定日 AndAlso D指定日 <= d1.終了日 Then
                                    r部屋 = mCashManager.Get部屋情報(d1.FK_部屋コード)
                                    s建物区分 = c登録_NewType_部屋情報画面.Get建物名称(Mid(r部屋.コード, 3, 1)) & " " & r部屋.フロア情報
                                    Exit For
                                End If
                            Next
                            If "" <> m検索条件_建物区分 AndAlso s建物区分 <> m検索条件_建物区分 Then Continue For
                            l対象食事管理情報リスト.Add(d)
                        Next

                        If 0 = l対象食事管理情報リスト.Count Then Continue For

                        Dim d朝 As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(l対象食事管理情報リスト, D指定日, "朝")
                        Call set食数_食事(d朝, id.食事管理情報_食数_普通食_朝, id.食事管理情報_食数_流動食_朝, id.食事管理情報_食数_療養食_朝, id.食事管理情報_食数_その他_朝, id.食事管理情報_食数_食止め_朝)
                        Dim d朝おやつ As New cデータ_食事管理情報
                        Call set食数_おやつ(d朝おやつ, id.食事管理情報_食数_普通食_amおやつ, id.食事管理情報_食数_その他_amおやつ, id.食事管理情報_食数_食止め_amおやつ)

                        Dim d昼 As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(l対象食事管理情報リスト, D指定日, "昼")
                        Call set食数_食事(d昼, id.食事管理情報_食数_普通食_昼, id.食事管理情報_食数_流動食_昼, id.食事管理情報_食数_療養食_昼, id.食事管理情報_食数_その他_昼, id.食事管理情報_食数_食止め_昼)
                        Dim d昼おやつ As New cデータ_食事管理情報
                        Call set食数_おやつ(d昼おやつ, id.食事管理情報_食数_普通食_pmおやつ, id.食事管理情報_食数_その他_pmおやつ, id.食事管理情報_食数_食止め_pmおやつ)

                        Dim d夕 As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(l対象食事管理情報リスト, D指定日, "夕")
                        Call set食数_食事(d夕, id.食事管理情報_食数_普通食_夕, id.食事管理情報_食数_流動食_夕, id.食事管理情報_食数_療養食_夕, id.食事管理情報_食数_その他_夕, id.食事管理情報_食数_食止め_夕)
                    Next
                    If Not ib一覧表に追加しない Then
                        list.Add(id)
                    End If
                Next
            End If

            ' Name rows are sorted by kana reading and date rows by date.
            If mPageNo = en画面モード.日付別表示_全利用者 OrElse mPageNo = en画面モード.月別表示_利用者毎 Then
                list.Sort(New cソート_一覧利用者データ_あかさたな順)
            ElseIf mPageNo = en画面モード.月別表示_日付毎 Then
                list.Sort(New cソート_一覧利用者データ_日付順)
            ElseIf mPageNo = en画面モード.利用者別表示_基準年月 Then
                ' Without a selected resident the per-resident mode shows no rows and 00 usage
                ' days.
                If "" <> mFirstCare_共通情報.Selected利用者Key Then
                    list.Sort(New cソート_一覧利用者データ_日付順)
                    If list.Count = 0 Then
                        mLabel利用者別_基準年月_利用日数.Text = "利用日数：--日"

                    Else
                        ' Usage days are the month's last day number minus the blank days; for
                        ' example a 30-day month with 12 days without records gives "利用日数：18日".
                        mLabel利用者別_基準年月_利用日数.Text = "利用日数：" & Format(fc.d日付関係.日付D_Int(Date終了) - iChack利用者数, "00") & "日"
                    End If
                Else
                    list = New List(Of c一覧表示_データクラス)
                    mLabel利用者別_基準年月_利用日数.Text = "利用日数：" & Format(0, "00") & "日"
                End If
            End If


            Dim dataArray As c一覧表示_データクラス()
            ' An empty list gives ReDim dataArray(-1), a zero-length array, so the base class
            ' still receives an array.
            ReDim dataArray(list.Count - 1)
            For i = 0 To list.Count - 1
                dataArray(i) = list(i)
            Next

            ' Hands the rows to the base class, which filters and displays them when the list
            ' reloads.
            Make初期データリスト(dataArray)

        End Using


    End Sub

    ''' <summary>
    ''' Outer list has one entry per resident and each inner list holds all of that resident's
    ''' records; Nothing means make利用者リスト must read the table again.
    ''' </summary>
    Private m全利用者分_食事管理情報データリスト As List(Of List(Of cデータ_食事管理情報))

    ''' <summary>
    ''' Selects the item whose internal key equals sKey and returns the key of whatever is then
    ''' selected; if no item matches, the selection stays at index 0 set by makeCombo, so the filter
    ''' falls back to that item. A Nothing key compares equal to "" in VB.
    ''' </summary>
    Private Function select検索条件(ByVal cmb As ComboBox, ByVal sKey As String) As String
        For i As Integer = 0 To cmb.Items.Count - 1
            If CType(cmb.Items(i), cComboData).内部キー = sKey Then
                cmb.SelectedIndex = i
                Exit For
            End If
        Next
        Return CType(cmb.SelectedItem, cComboData).内部キー
    End Function

    ''' <summary>
    ''' True when the breakfast, lunch or dinner record for the date has the given service.
    ''' </summary>
    Private Function Has利用サービス(ByVal l As List(Of cデータ_食事管理情報), ByVal D As DateTime, ByVal sサービス As String) As Boolean
        For Each s食事 As String In {"朝", "昼", "夕"}
            Dim dt As cデータ_食事管理情報 = cデータ_食事管理情報.Get日付_範囲内(l, D, s食事)
            If dt IsNot Nothing AndAlso dt.利用サービス = sサービス Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Adds one meal record to exactly one of the five counters, after checking the service, kind,
    ''' staple and side-dish filters; a Nothing record or a filtered-out one adds nothing.
    ''' </summary>
    Private Sub set食数_食事(ByVal dt As cデータ_食事管理情報, ByRef o普通食_食数 As Integer, ByRef o流動食_食数 As Integer, ByRef o療養食_食数 As Integer, _
                          ByRef oその他_食数 As Integer, ByRef o食止め_食数 As Integer)
        If dt Is Nothing Then Exit Sub

        Dim ib食事データあり As Boolean = True
        With dt
            If "" <> m検索条件_施設入所区分_通所 OrElse "" <> m検索条件_施設入所区分_ショート OrElse "" <> m検索条件_施設入所区分_入所 Then
                Dim i利用サービスの指定がある As Boolean = False
                If "" <> m検索条件_施設入所区分_通所 Then
                    If .利用サービス = m検索条件_施設入所区分_通所 Then
                        i利用サービスの指定がある = True
                    End If
                End If
                If "" <> m検索条件_施設入所区分_ショート Then
                    If .利用サービス = m検索条件_施設入所区分_ショート Then
                        i利用サービスの指定がある = True
                    End If
                End If
                If "" <> m検索条件_施設入所区分_入所 Then
                    If .利用サービス = m検索条件_施設入所区分_入所 Then
                        i利用サービスの指定がある = True
                    End If
                End If
                If Not i利用サービスの指定がある Then
                    ib食事データあり = False
                End If
            End If

            ' When a kind contains "他" its remark text is compared instead, matching the remark
            ' items added to the combos.
            Dim s条件 As String = ""
            s条件 = .食種区分
            If 0 < InStr(s条件, "他") Then
                s条件 = .食種区分_その他_備考
            End If
            If "" <> m検索条件_食種区分 AndAlso s条件 <> m検索条件_食種区分 Then ib食事データあり = False

            s条件 = .主食区分
            If 0 < InStr(s条件, "他") Then
                s条件 = .主食区分_他_備考
            End If
            If "" <> m検索条件_主食区分 AndAlso s条件 <> m検索条件_主食区分 Then ib食事データあり = False

            s条件 = .副食形態
            If 0 < InStr(s条件, "他") Then
                s条件 = .副食形態_他_備考
            End If
            If "" <> m検索条件_副食形態 AndAlso s条件 <> m検索条件_副食形態 Then ib食事データあり = False

            If ib食事データあり Then
                ' Order decides the counter: a stopped meal counts as 食止め whatever its kind; then
                ' 普通食, then 経管用 as 流動食, then その他 split by its 療養食 flag; any other kind, for
                ' example 腎臓病食, counts as 療養食.
                If "中止" = .区分 Then
                    o食止め_食数 = o食止め_食数 + 1
                ElseIf 0 < InStr(.食種区分, "普通食") Then
                    o普通食_食数 = o普通食_食数 + 1
                ElseIf 0 < InStr(.食種区分, "経管用") Then
                    o流動食_食数 = o流動食_食数 + 1
                ElseIf 0 < InStr(.食種区分, "その他") Then
                    If .食種区分_その他_療養食加算対象 Then
                        o療養食_食数 = o療養食_食数 + 1
                    Else
                        oその他_食数 = oその他_食数 + 1
                    End If
                Else
                    o療養食_食数 = o療養食_食数 + 1
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Counts snack records into three counters with the same service filter; the kind filters
    ''' compare the raw fields without remark substitution.
    ''' </summary>
    Private Sub set食数_おやつ(ByVal dt As cデータ_食事管理情報, ByRef o普通食_食数 As Integer, _
                          ByRef oその他_食数 As Integer, ByRef o食止め_食数 As Integer)
        If dt Is Nothing Then Exit Sub

        Dim ib食事データあり As Boolean = True
        With dt
            If "" <> m検索条件_施設入所区分_通所 OrElse "" <> m検索条件_施設入所区分_ショート OrElse "" <> m検索条件_施設入所区分_入所 Then
                Dim i利用サービスの指定がある As Boolean = False
                If "" <> m検索条件_施設入所区分_通所 Then
                    If .利用サービス = m検索条件_施設入所区分_通所 Then
                        i利用サービスの指定がある = True
                    End If
                End If
                If "" <> m検索条件_施設入所区分_ショート Then
                    If .利用サービス = m検索条件_施設入所区分_ショート Then
                        i利用サービスの指定がある = True
                    End If
                End If
                If "" <> m検索条件_施設入所区分_入所 Then
                    If .利用サービス = m検索条件_施設入所区分_入所 Then
                        i利用サービスの指定がある = True
                    End If
                End If
                If Not i利用サービスの指定がある Then
                    ib食事データあり = False
                End If
            End If

            If "" <> m検索条件_食種区分 AndAlso .食種区分 <> m検索条件_食種区分 Then ib食事データあり = False
            If "" <> m検索条件_主食区分 AndAlso .主食区分 <> m検索条件_主食区分 Then ib食事データあり = False
            If "" <> m検索条件_副食形態 AndAlso .副食形態 <> m検索条件_副食形態 Then ib食事データあり = False

            If ib食事データあり Then
                ' A stopped snack is counted only when its reason is exactly "食止め"; other stop
                ' reasons add nothing.
                If "中止" = .区分 Then
                    If "食止め" = .区分_理由 Then
                        o食止め_食数 = o食止め_食数 + 1
                    End If
                ElseIf 0 < InStr(.食種区分, "普通食") Then
                    o普通食_食数 = o普通食_食数 + 1
                ElseIf 0 < InStr(.食種区分, "その他") Then
                    oその他_食数 = oその他_食数 + 1
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Page 4, the per-resident-by-month mode, shows the shared resident list whose clicks arrive
    ''' in カテゴリ別共通リスト_Click; the other modes show none.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        If 4 = Run.PageNo Then
            Return en.XXリスト表示.利用者情報リスト
        End If
        Return en.XXリスト表示.リスト表示なし
    End Function

    ''' <summary>
    ''' Orders rows by the resident's kana reading; Nothing entries sort first.
    ''' </summary>
    Private Class cソート_一覧利用者データ_あかさたな順
        Implements IComparer(Of c一覧表示_データクラス)
        Public Function Compare(x As c一覧表示_データクラス, y As c一覧表示_データクラス) As Integer Implements IComparer(Of c一覧表示_データクラス).Compare
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing AndAlso y IsNot Nothing Then Return -1
            If x IsNot Nothing AndAlso y Is Nothing Then Return 1
            ' Compares the kana strings with the VB < and > operators.
            If x.利用者キャッシュデータ.simeiKana < y.利用者キャッシュデータ.simeiKana Then
                Return -1
            ElseIf x.利用者キャッシュデータ.simeiKana > y.利用者キャッシュデータ.simeiKana Then
                Return 1
            Else
                Return 0
            End If
        End Function
    End Class
    ''' <summary>
    ''' Orders rows by their date field; Nothing entries sort first and equal dates return 0.
    ''' </summary>
    Private Class cソート_一覧利用者データ_日付順
        Implements IComparer(Of c一覧表示_データクラス)
        Public Function Compare(x As c一覧表示_データクラス, y As c一覧表示_データクラス) As Integer Implements IComparer(Of c一覧表示_データクラス).Compare
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing AndAlso y IsNot Nothing Then Return -1
            If x IsNot Nothing AndAlso y Is Nothing Then Return 1
            If x.食事管理情報_対象年月日 < y.食事管理情報_対象年月日 Then
                Return -1
            ElseIf x.食事管理情報_対象年月日 > y.食事管理情報_対象年月日 Then
                Return 1
            Else
                Return 0
            End If
        End Function
    End Class
End Class
