' Shows a grid of residents with their room, floor, remarks, gender and EmnProvider
' medicine-notebook state, filters it from the form's controls, and forwards clicks on the form's
' buttons and grid cells to the EmnProvider actions. The constructor creates the form and sets
' EmnProvider's admin flag from the logged-in staff member. It then fills the combos and the grid
' and attaches the handlers last, so the SelectedIndex assignments made during setup do not fire
' redraws. Each filter handler stores its value in a field and redraws through 利用者一覧描画, which asks
' Is条件一致 about each resident. Changes of admission class or dispensing month first rebuild the
' admission key arrays through Reload画面上のリスト.
Imports FCLib
Imports FcDalriroMedicineNoteProvider

Public Class c利用者_お薬手帳
    Inherits c一覧表示_基本クラス


    ''' <summary>
    ''' The form this screen owns; it is created in the constructor and registered on Run, and every
    ''' control the class reads or fills belongs to it.
    ''' </summary>
    Private WithEvents クライアントForm As f利用者_お薬手帳

    Public Overrides Sub クライアントForm_Nothing()
    End Sub

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' Returns a fresh instance on every read, so callers never share one list object through this
    ''' property.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
        Get
            Return New My一覧SelectList
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl表示件数() As Label
        Get
            Return クライアントForm.lbl表示件数
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_よみSelect() As MySelectYomi
        Get
            Return クライアントForm.MySelectYomi1
        End Get
    End Property

    ''' <summary>
    ''' This screen has no reference-month combo for the base class; the dispensing month is held in
    ''' cmb調剤年月 and handled here instead.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_基準年月combo() As ComboBox
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Not an override, so the base class never sees this combo; addHandler_Sub attaches the
    ''' admission-class handler through this property.
    ''' </summary>
    Public ReadOnly Property 画面_入所区分combo() As ComboBox
        Get
            Return クライアントForm.cmb入所区分
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_無効Check() As CheckBox
        Get
            Return クライアントForm.chk無効
        End Get
    End Property


    ''' <summary>
    ''' Starts at 指定なし, so Is条件一致 skips the admission-class test until the combo changes. That also
    ''' means the key arrays below can stay unfilled during the first draw.
    ''' </summary>
    Dim filter入所区分 As en.入所区分 = en.入所区分.指定なし

    Dim filter性別 As String
    ''' <summary>
    ''' Starts False but is set True by Make調剤年月コンボ, because the combo's default item is "（すべて）". It
    ''' is passed to the key lookup in Fill入所区分別利用者リスト.
    ''' </summary>
    Dim filter調剤年月指定なし As Boolean
    Dim filter調剤年月 As Date
    ''' <summary>
    ''' Filled only by Fill入所区分別利用者リスト. Is条件一致 reads them only when the admission-class filter is
    ''' not 指定なし.
    ''' </summary>
    Dim 入所利用者Keys As String()
    Dim ショート利用者Keys As String()
    Dim filterフロア As String
    Dim filter備考 As String

    Dim filter氏名ｶﾅ As String

    Private isかかりつけ薬局一覧取得中 As Boolean = False

#Region "セル名 定数定義"
    ''' <summary>
    ''' Each constant serves as the column Name and as the HeaderText or button Text. The cell code
    ''' in 利用者一覧描画 looks columns up by these exact strings, so renaming one changes both the caption
    ''' and the lookup.
    ''' </summary>
    Private セル名_PK利用者 As String = "PK_利用者"
    Private セル名_利用者名 As String = "利用者名"
    Private セル名_部屋番号 As String = "部屋番号"
    Private セル名_フロア As String = "フロア"
    Private セル名_備考 As String = "備考" & System.Environment.NewLine & "（ユニット名等）"
    Private セル名_性別 As String = "性別"
    Private セル名_ユーザー登録状況 As String = "ユーザー登録状況"
    Private セル名_ユーザー登録 As String = "ユーザー登録"
    Private セル名_かかりつけ薬局一覧 As String = "かかりつけ薬局" & System.Environment.NewLine & "一覧"
    Private セル名_最新の調剤年月日 As String = "最新の調剤年月日"
    Private セル名_お薬手帳一覧 As String = "お薬手帳一覧"
    Private セル名_お薬手帳ダウンロード As String = "お薬手帳" & System.Environment.NewLine & "ダウンロード"
#End Region

    ''' <summary>
    ''' Default Date values mean "not yet set"; the timer checks them with isNullDate to detect its
    ''' first tick.
    ''' </summary>
    Private mOldTime As New Date
    Private mOldTime_Data As New Date

    Sub New()

        クライアントForm = New f利用者_お薬手帳
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' The logged-in staff member's admin right decides EmnProvider's admin mode before any
        ' grid data is requested from it.
        Dim user As cデータ_ログイン = mCashManager.Get職員情報(PropRes.LoginUserId)
        EmnProvider.SetAdminAccount(user.Is権限_Admin)
        EmnProvider.Set居宅版(False)

        クライアントForm.Cursor = Cursors.WaitCursor

        ' InitializeControls draws the grid once, so the wait cursor covers the per-resident
        ' database and EmnProvider calls.
        InitializeControls()
        ' Handlers are attached after the controls are filled, so the SelectedIndex = 0
        ' assignments during setup do not each trigger a redraw.
        addHandler_Sub()

        クライアントForm.Cursor = Cursors.Default

    End Sub

    Private Sub InitializeControls()
        ' Init利用者一覧 draws rows before Make調剤年月コンボ fills the month combo. At that point
        ' SelectedItem is Nothing, so the first draw looks up reservations for today.
        Init入所区分コンボ()
        Initialize性別ComboBox()
        InitializeフロアComboBox()
        Init利用者一覧()
        Make調剤年月コンボ()
        With クライアントForm
            .My日付表示パネル2.pic背景.Image = My.Resources.ネームプレート_1_利用者
            .My日付表示パネル2.pic表示枠.Image = My.Resources.名前欄_11お薬手帳_長バー
            ' A one-second tick drives the date panel and the minute tracking in クライアントForm_タイマー.
            .Timer1.Interval = 1000
            .Timer1.Enabled = True
        End With
    End Sub

    Private Sub Init入所区分コンボ()
        Dim data As KeyValuePair(Of en.入所区分, String)()
        With クライアントForm
            .lbl入所区分.Text = $"{fc_.Get入所Or入居}区分"
            ' The KeyValuePair array is bound with ValueMember "Key", so SelectedValue yields the
            ' en.入所区分 value that クライアントForm_入所区分_Click compares with filter入所区分.
            data = {New KeyValuePair(Of en.入所区分, String)(en.入所区分.指定なし, "（すべて）"),
                    New KeyValuePair(Of en.入所区分, String)(en.入所区分.入所Orショート, en.Get入所区分Text(en.入所区分.入所Orショート)),
                    New KeyValuePair(Of en.入所区分, String)(en.入所区分.入所, en.Get入所区分Text(en.入所区分.入所)),
                    New KeyValuePair(Of en.入所区分, String)(en.入所区分.ショート, en.Get入所区分Text(en.入所区分.ショート)),
                    New KeyValuePair(Of en.入所区分, String)(en.入所区分.未入所, en.Get入所区分Text(en.入所区分.未入所))}
            .cmb入所区分.ValueMember = "Key"
            .cmb入所区分.DisplayMember = "Value"
            .cmb入所区分.DataSource = data
        End With
    End Sub

    Private Sub Initialize性別ComboBox()
        With クライアントForm.cmb性別.Items
            ' The stored key is the enum name as text. Is条件一致 compares it directly with the
            ' resident's seibetu and treats the 指定なし name as no filter.
            .Add(New cComboData("(指定なし)", FCLib.en.部屋情報_性別.指定なし.ToString))
            .Add(New cComboData("男性のみ", FCLib.en.部屋情報_性別.男性のみ.ToString))
            .Add(New cComboData("女性のみ", FCLib.en.部屋情報_性別.女性のみ.ToString))
        End With
        クライアントForm.cmb性別.SelectedIndex = 0
    End Sub

    Private Sub InitializeフロアComboBox()
        ' The floor combo's items come from the cached room data; their keys must equal the
        ' "building floor" text built in 利用者一覧描画, because Is条件一致 tests them for exact equality.
        cデータ_NewType_登録_部屋情報.Make建物区分Combo(mCashManager.mRoom, クライアントForm.cmbフロア)
        クライアントForm.cmbフロア.SelectedIndex = 0
    End Sub

    Private Sub Init利用者一覧()
        With クライアントForm.dgv利用者一覧
            '全体
            .BorderStyle = BorderStyle.FixedSingle
            '行ヘッダー
            .ColumnHeadersVisible = True
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.BackColor = クライアントForm.Panel1.BackColor
            .ColumnHeadersHeight = 30
            '全体のｾﾙｽﾀｲﾙ
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            '行
            .RowTemplate.Height = 37
            .ScrollBars = ScrollBars.Vertical

            ' Rows are cleared before columns, so the column reset never meets leftover rows.
            .Rows.Clear()
            .Columns.Clear()

            Dim col_PK利用者 As New DataGridViewTextBoxColumn
            Dim col_利用者名 As New DataGridViewTextBoxColumn
            Dim col_部屋番号 As New DataGridViewTextBoxColumn
            Dim col_部屋フロア As New DataGridViewTextBoxColumn
            Dim col_部屋備考 As New DataGridViewTextBoxColumn
            Dim col_性別 As New DataGridViewTextBoxColumn
            Dim col_ユーザー登録何もなし As New DataGridViewTextBoxColumn
            ' The button columns show their column Text on every row through
            ' UseColumnTextForButtonValue. 利用者一覧描画 swaps individual cells for other cell types
            ' when a row needs a different caption or no button.
            Dim col_ユーザー登録 As New DataGridViewButtonColumn
            Dim colかかりつけ薬局一覧 As New DataGridViewButtonColumn
            Dim col_調剤年月日 As New DataGridViewTextBoxColumn
            Dim colお薬手帳一覧 As New DataGridViewButtonColumn
            Dim colお薬手帳ダウンロード As New DataGridViewButtonColumn

            col_PK利用者.Name = セル名_PK利用者
            col_PK利用者.HeaderText = セル名_PK利用者
            col_PK利用者.Visible = False
            col_利用者名.Name = セル名_利用者名
            col_利用者名.HeaderText = セル名_利用者名
            col_利用者名.Width = 80
            col_利用者名.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            col_部屋番号.Name = セル名_部屋番号
            col_部屋番号.HeaderText = セル名_部屋番号
            col_部屋番号.Width = 60
            col_部屋番号.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            col_部屋フロア.Name = セル名_フロア
            col_部屋フロア.HeaderText = セル名_フロア
            col_部屋フロア.Width = 60
            col_部屋フロア.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            col_部屋備考.Name = セル名_備考
            col_部屋備考.HeaderText = セル名_備考
            col_部屋備考.Width = 90
            col_部屋備考.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            col_性別.Name = セル名_性別
            col_性別.HeaderText = セル名_性別
            col_性別.Width = 35
            col_性別.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            col_ユーザー登録何もなし.Name = セル名_ユーザー登録状況
            col_ユーザー登録何もなし.HeaderText = セル名_ユーザー登録状況
            col_ユーザー登録何もなし.Width = 100
            col_ユーザー登録何もなし.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            col_ユーザー登録.Name = セル名_ユーザー登録
            col_ユーザー登録.Text = セル名_ユーザー登録
            col_ユーザー登録.UseColumnTextForButtonValue = True
            colかかりつけ薬局一覧.Name = セル名_かかりつけ薬局一覧
            colかかりつけ薬局一覧.Text = セル名_かかりつけ薬局一覧
            colかかりつけ薬局一覧.UseColumnTextForButtonValue = True
            col_調剤年月日.Name = セル名_最新の調剤年月日
            col_調剤年月日.HeaderText = セル名_最新の調剤年月日
            col_調剤年月日.Width = 105
            col_調剤年月日.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            colお薬手帳一覧.Name = セル名_お薬手帳一覧
            colお薬手帳一覧.Text = セル名_お薬手帳一覧
            colお薬手帳一覧.UseColumnTextForButtonValue = True
            colお薬手帳ダウンロード.Name = セル名_お薬手帳ダウンロード
            colお薬手帳ダウンロード.Text = セル名_お薬手帳ダウンロード
            colお薬手帳ダウンロード.UseColumnTextForButtonValue = True

            ' The hidden PK column must stay first, because dgv利用者一覧_CellContentClick reads the
            ' resident key from column index 0.
            .Columns.AddRange(New DataGridViewColumn() {col_PK利用者, col_利用者名, col_部屋番号, col_部屋フロア, col_部屋備考, col_性別, col_ユーザー登録何もなし, col_ユーザー登録, colかかりつけ薬局一覧, col_調剤年月日, colお薬手帳一覧, colお薬手帳ダウンロード})
        End With

        利用者一覧描画()
    End Sub

    Private Sub Make調剤年月コンボ()
        ' This derived month is not used by the rest of this method.
        Dim 基準年月 As Date = d日付関係.月初(d日付関係.当日)
        If 0 < mFirstCare_共通情報.Selected基準年月 Then
            基準年月 = d日付関係.西暦YM_Int2Date月初(mFirstCare_共通情報.Selected基準年月)
        End If

        Dim data As cComboData

        With クライアントForm.cmb調剤年月
            .Items.Clear()

            Dim date_end As New Date(2018, 4, 1)

            ' Stepping by -1 in the loop below moves back one month, so this start is the first of
            ' the month six months after the current one.
            Dim date_start = d日付関係.月初(d日付関係.翌月または前月(d日付関係.当日, 6))

            ' A nonzero setting shifts the start month further by that many months.
            If 0 <> PropIni.IsDebug_各種年月コンボ延長月数 Then
                date_start = d日付関係.翌月または前月(date_start, PropIni.IsDebug_各種年月コンボ延長月数)
            End If

            Dim date_counter = date_start

            ' Items are added newest first, one per month, down to and including the fixed end
            ' month. Each item's key is the month's first day as Date.ToString, which DateJp.CDate
            ' parses back later.
            Do While date_counter >= date_end
                .Items.Add(New cComboData(date_counter.ToString("yyyy年MM月"), date_counter.ToString))

                date_counter = d日付関係.翌月または前月(date_counter, -1)
            Loop

            ' The "（すべて）" entry has a Nothing key and is placed first. Both Is条件一致 and
            ' クライアントForm_調剤年月_Click read that Nothing key as "no month filter".
            .Items.Insert(0, New cComboData("（すべて）", Nothing))

            .SelectedIndex = 0

            data = CType(.SelectedItem, cComboData)
            filter調剤年月指定なし = (data.内部キー Is Nothing)

        End With

    End Sub

    Private Sub addHandler_Sub()
        With クライアントForm
            AddHandler .btn薬局登録.Click, AddressOf btn薬局登録_Click
            AddHandler .btnお薬情報ダウンロード.Click, AddressOf btnお薬情報ダウンロード_Click
            AddHandler .dgv利用者一覧.CellContentClick, AddressOf dgv利用者一覧_CellContentClick
            ' The admission-class combo is reached through the property rather than the form
            ' directly; the handler reads the combo from sender.
            AddHandler Me.画面_入所区分combo.SelectedIndexChanged, AddressOf クライアントForm_入所区分_Click
            AddHandler .cmbフロア.SelectedIndexChanged, AddressOf クライアントForm_フロア_Click
            AddHandler .txt備考.TextChanged, AddressOf クライアントForm_備考Changed
            AddHandler .cmb性別.SelectedIndexChanged, AddressOf クライアントForm_性別Changed
            AddHandler .txt氏名.TextChanged, AddressOf クライアントForm_氏名Changed
            AddHandler .cmb調剤年月.SelectedIndexChanged, AddressOf クライアントForm_調剤年月_Click
            AddHandler クライアントForm.Timer1.Tick, AddressOf クライアントForm_タイマー
        End With
    End Sub

    ''' <summary>
    ''' Counts the grid's rows after filtering, so it must run after each redraw, as 利用者一覧描画 does at
    ''' its end.
    ''' </summary>
    Public Overrides Sub Show表示件数()
        画面_lbl表示件数.Text = "表示件数：" & クライアントForm.dgv利用者一覧.Rows.Count & "件"
    End Sub

    ''' <summary>
    ''' isRenew is not used here. The key arrays are rebuilt before drawing, so the admission-class
    ''' tests in Is条件一致 see the current lists.
    ''' </summary>
    Public Overrides Sub Reload画面上のリスト(Optional isRenew As Boolean = False)
        Fill入所区分別利用者リスト()

        利用者一覧描画()
    End Sub

    Private Sub Fill入所区分別利用者リスト()
        Dim u2 As List(Of String)
        Dim u1 As List(Of String) = Nothing
        u2 = Nothing
        ' The two lists are returned through the last two arguments and turned into arrays for the
        ' Array.IndexOf checks in Is条件一致.
        cCashRiyosya.Get入所区分別利用者Keys(False, filter調剤年月指定なし, u1, u2)
        入所利用者Keys = u1.ToArray()
        ショート利用者Keys = u2.ToArray()
    End Sub

    Private Sub 利用者一覧描画()
        Dim 表示行数 = 0

        クライアントForm.dgv利用者一覧.Rows.Clear()

        Dim ado As cAdo

        Dim isお薬手帳に登録済み As Boolean
        Dim is手帳番号発行数0件 As Boolean
        Dim user As cCashRiyosya
        Dim 最新調剤年月日 As String
        Dim フロア As String
        Dim 備考 As String
        Dim data As cComboData

        Dim yoyaku As cデータ_予約情報
        Dim room As cデータ_NewType_登録_部屋情報

        ' Every cached resident is looked up first and then filtered. The database and EmnProvider
        ' calls therefore run for residents that end up hidden as well.
        For Each user In mCashManager.mRiyosya
            If user Is Nothing Then Continue For

            Dim 部屋 As String = ""
            フロア = ""
            備考 = ""

            ado = fc.AdoObj_Seq
            With ado

                data = CType(クライアントForm.cmb調剤年月.SelectedItem, cComboData)
                ' With no month selected, or "（すべて）" selected, the room shown is the one booked
                ' for today. Otherwise it is the one booked on the first day of the chosen month,
                ' since that is the item key. Only confirmed reservations whose start/end range
                ' contains that day count.
                If data Is Nothing OrElse data.内部キー Is Nothing Then
                    .GetRs_SelectAll("T_施設利用管理_部屋予約", mV4_Ado.SQL_検索_FK_利用者(user.PK_Key, False) & $"And [予約確定フラグ] = '1' And '{fc.d日付関係.西暦YMD(fc.d日付関係.当日)}' Between [開始日] And [終了日]", "")
                Else
                    .GetRs_SelectAll("T_施設利用管理_部屋予約", mV4_Ado.SQL_検索_FK_利用者(user.PK_Key, False) & $"And [予約確定フラグ] = '1' And '{fc.d日付関係.西暦YMD(DateJp.CDate(data.内部キー))}' Between [開始日] And [終了日]", "")
                End If

                yoyaku = New cデータ_予約情報
                ' At EOF the resident has no matching booking, and room, floor and remarks stay
                ' empty strings. An empty floor then fails any nonempty floor filter.
                If Not .EOF Then
                    yoyaku.LoadData_Ado(ado)

                    ' The room code is cut at the first "." and single quotes are doubled before
                    ' it is placed inside the quoted SQL literal.
                    ado.GetRs_SelectAll("M_登録情報_部屋", $"[コード] = '{Replace(s文字関係.Mid_指定文字直前まで(yoyaku.FK_部屋コード, "."), "'", "''")}'", "")
                    room = New cデータ_NewType_登録_部屋情報
                    room.LoadData_Ado(ado)

                    部屋 = room.部屋名称

                    フロア = c登録_NewType_部屋情報画面.Get建物名称(Mid(yoyaku.FK_部屋コード, 3, 1)) & " " & room.フロア情報

                    備考 = room.備考
                End If
            End With

            '【EMN連携】最新お薬手帳の調剤年月日
            最新調剤年月日 = EmnProvider.GetLatestDate(user.PK_Key)
            ' "---" replaces an empty date for display. Is条件一致 cannot parse it, so such residents
            ' are hidden whenever a dispensing month is selected.
            If String.IsNullOrEmpty(最新調剤年月日) Then 最新調剤年月日 = "---"

            ' A member id from GetMemberId marks the resident as registered. A nonempty result
            ' from GetMemberIdAll marks that at least one pharmacy is linked.
            Dim isUser登録済み As Boolean = True
            Dim key As String
            key = EmnProvider.GetMemberId(user.PK_Key)
            If String.IsNullOrEmpty(key) Then
                isUser登録済み = False
            End If

            Dim isかかりつけ薬局有り As Boolean = True
            key = EmnProvider.GetMemberIdAll(user.PK_Key)
            If String.IsNullOrEmpty(key) Then
                isかかりつけ薬局有り = False
            End If
            ' The filter runs after all lookups because floor, remarks and the latest date are
            ' only known once they are fetched.
            If Not Is条件一致(user, 最新調剤年月日, フロア, 備考) Then Continue For

            クライアントForm.dgv利用者一覧.Rows.Add()
            ' The grid was cleared and rows are added one at a time, so 表示行数 always indexes the
            ' row just added.
            With クライアントForm.dgv利用者一覧.Rows(表示行数)
                .Cells(セル名_PK利用者).Value = user.PK_Key
                .Cells(セル名_利用者名).Value = user.simei
                .Cells(セル名_性別).Value = user.seibetu
                .Cells(セル名_部屋番号).Value = 部屋
                .Cells(セル名_フロア).Value = フロア
                .Cells(セル名_備考).Value = 備考
                .Cells(セル名_最新の調剤年月日).Value = 最新調剤年月日

                ' Mono's .Cells(name) = cell inserts the cell before the one it replaces: the replaced one is removed.
                If isUser登録済み = True Then
                    ' A registered resident's button shows "ユーザー削除" instead of the column text.
                    ' That caption becomes the clickText passed to お薬手帳起動.
                    .Cells(セル名_ユーザー登録状況).Value = "登録済み"
                    .Cells(セル名_ユーザー登録) = New DataGridViewButtonCell
                    If .Cells.Count > .DataGridView.ColumnCount Then .Cells.RemoveAt(.Cells(セル名_ユーザー登録).ColumnIndex + 1)
                    .Cells(セル名_ユーザー登録).Value = "ユーザー削除"
                Else
                    .Cells(セル名_ユーザー登録状況).Value = ""
                    ' For an unregistered resident the pharmacy-list button becomes a plain "---"
                    ' cell. The notebook-list button is replaced too when no pharmacy is linked,
                    ' and clicking these cells passes "---" as clickText.
                    .Cells(セル名_かかりつけ薬局一覧) = New DataGridViewTextBoxCell
                    If .Cells.Count > .DataGridView.ColumnCount Then .Cells.RemoveAt(.Cells(セル名_かかりつけ薬局一覧).ColumnIndex + 1)
                    .Cells(セル名_かかりつけ薬局一覧).Value = "---"
                    If isかかりつけ薬局有り = False Then
                        .Cells(セル名_お薬手帳一覧) = New DataGridViewTextBoxCell
                        If .Cells.Count > .DataGridView.ColumnCount Then .Cells.RemoveAt(.Cells(セル名_お薬手帳一覧).ColumnIndex + 1)
                        .Cells(セル名_お薬手帳一覧).Value = "---"
                    End If
                End If

            End With

            '表示行を１行増やす
            表示行数 += 1
        Next

        ' Sorting is switched off on every redraw, after the columns exist, so the rows keep the
        ' order of the cached resident list.
        For Each col As DataGridViewColumn In クライアントForm.dgv利用者一覧.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
            col.HeaderCell.SortGlyphDirection = SortOrder.None
        Next

        Show表示件数()

    End Sub


    ''' <summary>
    ''' Returns False at the first failed test, in this order: validity option, floor (exact),
    ''' remarks (prefix), admission class, gender, reading index, kana-name prefix, then dispensing
    ''' month.
    ''' </summary>
    Private Function Is条件一致(user As cCashRiyosya, 最新調剤年月日 As String, フロア As String, 備考 As String) As Boolean
        With クライアントForm
            ' Option有効 selects exactly one side: when it is True only valid residents pass, and
            ' when it is False only invalid ones pass.
            If Me.Option有効 AndAlso (user.IsYuko = False) Then
                Return False
            ElseIf Me.Option有効 = False AndAlso user.IsYuko Then
                Return False
            End If

            If String.IsNullOrEmpty(filterフロア) = False Then
                If フロア <> filterフロア Then
                    Return False
                End If
            End If

            If String.IsNullOrEmpty(filter備考) = False Then
                ' Remarks and kana name match by prefix: filter "3F" passes "3F東" but not "東3F". A
                ' Nothing value is treated as an empty string.
                If If(備考, "").StartsWith(filter備考) = False Then Return False
            End If

            Select Case Me.filter入所区分
                Case en.入所区分.入所Orショート
                    If Array.IndexOf(入所利用者Keys, user.PK_Key) < 0 AndAlso Array.IndexOf(ショート利用者Keys, user.PK_Key) < 0 Then Return False

                Case en.入所区分.入所
                    ' 入所 excludes residents who also appear in the short-stay keys. 入所Orショート needs
                    ' either list, and 未入所 needs neither.
                    If Array.IndexOf(入所利用者Keys, user.PK_Key) < 0 OrElse Array.IndexOf(ショート利用者Keys, user.PK_Key) >= 0 Then Return False

                Case en.入所区分.ショート
                    If Array.IndexOf(ショート利用者Keys, user.PK_Key) < 0 Then Return False

                Case en.入所区分.未入所
                    If Array.IndexOf(入所利用者Keys, user.PK_Key) >= 0 OrElse _
                       Array.IndexOf(ショート利用者Keys, user.PK_Key) >= 0 Then Return False
                Case Else
                    'nop
            End Select
            If String.IsNullOrEmpty(filter性別) = False And (filter性別 <> FCLib.en.部屋情報_性別.指定なし.ToString) Then
                If user.seibetu <> filter性別 Then Return False
            End If
            ' A reading index of 0 means no reading filter; otherwise the index computed from the
            ' resident's kana name must match it.
            If (画面_よみSelect._よみIndex <> 0) AndAlso (fc.get__よみインデックス(user.simeiKana) <> 画面_よみSelect._よみIndex) Then Return False
            If String.IsNullOrEmpty(filter氏名ｶﾅ) = False Then
                If If(user.simeiKana, "").StartsWith(filter氏名ｶﾅ) = False Then Return False
            End If

            ' The caller never passes an empty date because it substitutes "---" first.
            If String.IsNullOrEmpty(最新調剤年月日) Then Return False
            Dim 最新年月日 As Date = New Date
            ' "---" fails TryParse and leaves the default Date. Its year-month then matches no
            ' combo item, so the resident is dropped when a month is chosen.
            If DateJp.TryParse(最新調剤年月日, 最新年月日) = False Then
                最新年月日 = Nothing
            End If
            ' m選択済_基準年月データ is set by クライアントForm_調剤年月_Click. While it is Nothing or "（すべて）", the
            ' month test is skipped.
            If (m選択済_基準年月データ Is Nothing) OrElse (m選択済_基準年月データ.内部キー Is Nothing) Then
            Else
                ' Only year and month are compared, so a latest dispensing date anywhere in the
                ' selected month passes.
                If fc.d日付関係.西暦YM_Int(DateJp.CDate(m選択済_基準年月データ.内部キー)) <> fc.d日付関係.西暦YM_Int(最新年月日) Then
                    Return False
                End If
            End If


            Return True
        End With
    End Function

#Region "イベント処理"
    ''' <summary>
    ''' Every button and grid click comes through here, so the connection check below runs before
    ''' each EmnProvider action.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough>
    Public Sub お薬手帳起動(clickText As String, Optional pk_riyosya As String = "")
        'どこから  呼ばれても  必ず表示!
        If mAdo.OpenCheckWeb = False Then
            MsgBox(vbCrLf &
                   "インターネットに接続されていないため、DB通信はできません。" & vbCrLf &
                   "　・インターネットに接続されているか。" & vbCrLf &
                   "　・オフラインモードになっていないか。" & vbCrLf &
                   "　　「作業環境」タブ - 「動作環境」グループの[オフライン]" & vbCrLf &
                   "　　「作業環境」タブ - 「通常業務」グループの[通常モード]" & vbCrLf &
                   "　」で、ご確認ください。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The clicked caption picks the EmnProvider action for the row's resident.
        spread_CellClick(clickText, pk_riyosya)
    End Sub

    Private Sub btnお薬情報ダウンロード_Click(sender As Object, e As System.EventArgs)
        お薬手帳起動("お薬情報ダウンロード", "")
    End Sub

    Private Sub btn薬局登録_Click(sender As Object, e As System.EventArgs)
        お薬手帳起動("薬局登録", "")
    End Sub

    Private Sub dgv利用者一覧_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
        With クライアントForm
            ' Negative indices come from header clicks and are ignored.
            If e.ColumnIndex < 0 OrElse e.RowIndex < 0 Then
                'nop
            Else
                Dim form_name = ""
                If .dgv利用者一覧.Item(e.ColumnIndex, e.RowIndex).FormattedValue IsNot Nothing Then
                    ' The clicked cell's caption (a column's button text included) becomes
                    ' clickText, so the button caption itself selects the action.
                    form_name = .dgv利用者一覧.Item(e.ColumnIndex, e.RowIndex).FormattedValue.ToString
                End If
                Dim pk_riyosya = ""
                ' Column 0 is the hidden PK column. An empty key is passed for rows without one,
                ' as the toolbar buttons do.
                If .dgv利用者一覧.Item(0, e.RowIndex).Value IsNot Nothing Then
                    pk_riyosya = .dgv利用者一覧.Item(0, e.RowIndex).Value.ToString
                End If
                お薬手帳起動(form_name, pk_riyosya)
            End If
        End With
    End Sub


    Private Sub クライアントForm_フロア_Click(sender As Object, e As System.EventArgs)
        With クライアントForm
            If .cmbフロア.SelectedItem IsNot Nothing Then
                ' A Nothing selection keeps the previous floor filter, but the grid is still
                ' redrawn.
                filterフロア = CType(.cmbフロア.SelectedItem, cComboData).内部キー
            End If
        End With
        利用者一覧描画()
    End Sub

    Private Sub クライアントForm_備考Changed(sender As Object, e As EventArgs)
        filter備考 = クライアントForm.txt備考.Text.Trim
        利用者一覧描画()
    End Sub

    Private Sub クライアントForm_入所区分_Click(sender As Object, e As System.EventArgs)
        Dim tmp_入所区分 As en.入所区分
        Dim cmb As ComboBox = CType(sender, ComboBox)
        ' The visibility and index guard skips events raised while the combo is hidden or being
        ' rebound. Reloading only on a real value change avoids rebuilding the key arrays for a
        ' repeated selection.
        If cmb.Visible = False Or cmb.SelectedIndex < 0 Then Exit Sub
        Dim o = cmb.SelectedValue
        ' A Nothing SelectedValue falls back to 指定なし, which disables the admission-class test.
        tmp_入所区分 = If(o Is Nothing, en.入所区分.指定なし, o)
        If tmp_入所区分 <> Me.filter入所区分 Then
            Me.filter入所区分 = tmp_入所区分
            Reload画面上のリスト(True)
        End If
    End Sub

    Private Sub クライアントForm_性別Changed(sender As Object, e As System.EventArgs)
        With クライアントForm
            filter性別 = CType(.cmb性別.SelectedItem, cComboData).内部キー
        End With
        利用者一覧描画()
    End Sub


    Private Sub クライアントForm_調剤年月_Click(sender As Object, e As System.EventArgs)
        Dim cmb As ComboBox = CType(sender, ComboBox)
        If cmb.Visible = False Or cmb.SelectedIndex < 0 Then Exit Sub

        ' This selection is what Is条件一致 compares against, so it is stored before either reload
        ' path runs.
        m選択済_基準年月データ = CType(cmb.SelectedItem, cComboData)

        ' The "（すべて）" item carries a Nothing key, so choosing it always reloads with the month
        ' filter off.
        If String.IsNullOrEmpty(m選択済_基準年月データ.内部キー) Then
            filter調剤年月指定なし = True
            Reload画面上のリスト(True)
        Else
            ' The old flag is captured before it is cleared. Switching from "（すべて）" to a month
            ' reloads even when that month equals the last stored filter date.
            Dim f = filter調剤年月指定なし

            filter調剤年月指定なし = False
            Dim d As Date = DateJp.CDate(m選択済_基準年月データ.内部キー)

            If f OrElse (d <> filter調剤年月) Then
                filter調剤年月 = d
                ' The chosen month is saved as a year-month integer in the shared
                ' common-information object.
                mFirstCare_共通情報.Selected基準年月 = fc.d日付関係.西暦YM_Int(DateJp.CDate(m選択済_基準年月データ.内部キー))
                Reload画面上のリスト(True)
            End If

        End If
    End Sub

    Private Sub クライアントForm_氏名Changed(sender As Object, e As System.EventArgs)
        With クライアントForm
            filter氏名ｶﾅ = .txt氏名.Text.Trim
        End With
        利用者一覧描画()
    End Sub

    ''' <summary>
    ''' Runs every second: it refreshes the date panel. From the second tick on, it resets mOldTime
    ''' once 60 seconds have passed since it was last set, or when the formatted timestamp ends in
    ''' "00".
    ''' </summary>
    Private Sub クライアントForm_タイマー(sender As Object, e As System.EventArgs)
        With クライアントForm
            Dim strTime As String = fc.d日付関係.和暦YMDHMS(fc.d日付関係.当日)
            .My日付表示パネル2._My日付 = fc.d日付関係.当日

            ' The first tick finds mOldTime unset and records the current time straight away.
            Dim Is初回開始時 As Boolean = mAdo.isNullDate(mOldTime)
            Dim Is初回開始_Data時データ = mAdo.isNullDate(mOldTime_Data)

            If Not Is初回開始時 Then
                Dim lngDiff As Long = DateDiff(DateInterval.Second, mOldTime, fc.d日付関係.当日)
                If (lngDiff >= 60&) Or ("00" = Mid(strTime, Len(strTime) - 1, 2)) Then
                    Is初回開始時 = True
                    ' The data timestamp gets a separate 900-second threshold, checked only on
                    ' ticks where the one-minute condition held.
                    lngDiff = DateDiff(DateInterval.Second, mOldTime_Data, fc.d日付関係.当日)
                    If (lngDiff >= 900&) Then
                        Is初回開始_Data時データ = True
                    End If
                End If
            End If

            If Is初回開始時 Then
                mOldTime = fc.d日付関係.当日
            End If
        End With
    End Sub

#End Region
End Class
