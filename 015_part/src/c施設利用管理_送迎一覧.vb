' Builds a one-day transport list: for the day picked on the form's calendar, it reads the room
' bookings that begin with an admission or end with a discharge, joins each one to its registered
' transport (vehicle, driver, companions, memo) and shows the rows in a grid. Data flows from
' Make初期データリスト into 一覧データリスト, which the base class holds, then through the Is条件_一致 filter into
' Update一覧, which binds a new BindingList. Calendar and month changes reload from the database,
' filter changes only refilter, and a change of order first re-sorts the held list.
' Double-clicking a row opens the transport dialog, and when that dialog closes after a change the
' list is reloaded and the same row is selected again. Printing sends the bound rows and the
' filter captions to a report.
Imports FCLib
Imports FcReports

Public Class c施設利用管理_送迎一覧
    Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' Time at which the timer tick last counted as due. It is reset to Nothing on a calendar
    ''' click, so the next tick is treated like the first one after start-up.
    ''' </summary>
    Dim mOldTime As Date = Nothing
    Dim mOldTime_Data As Date = Nothing

    Private WithEvents クライアントForm As f施設利用管理_送迎一覧
    ''' <summary>
    ''' While this is True, the month, calendar, filter and order handlers return at once, so
    ''' control setup in the constructor does not start reloads or refilters.
    ''' </summary>
    Private mIs初期化中 As Boolean

#Region " プロパティ "

    ''' <summary>
    ''' The day clicked on the calendar. The booking query, the row selection and the report header
    ''' all use it.
    ''' </summary>
    Private ReadOnly Property 対象日 As Date
        Get
            Return クライアントForm.dateカレンダー._Myクリック年月日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_SelectList As My一覧SelectList
        Get
            Return Nothing
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_lbl表示件数 As Label
        Get
            Return クライアントForm.lbl表示件数
        End Get
    End Property

#End Region

    Public Sub New()

        ' Set before the form is created and cleared only after InitializeControls and AddHandlers
        ' have finished.
        mIs初期化中 = True

        クライアントForm = New f施設利用管理_送迎一覧

        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True     'これによりクライアントAppの呼び出しが可能に

        '2010/03/17 上記処理は必須。
        'f利用者管理_移送支援_Load で、 cApp.クライアントForm 経由で clientForm を取得しているため

        Dim l As List(Of cItemData) = CreateControlList()

        InitializeControls()
        AddHandlers()

        mIs初期化中 = False
    End Sub

    ''' <summary>
    ''' The default calendar date is today. In debug mode it is the first day of the selected base
    ''' year-month, and if that month is the current month it becomes today's day within that month.
    ''' </summary>
    Private Sub InitializeControls()

        With クライアントForm

            Dim d As Date = fc.d日付関係.当日(False)

            If fc._IsDebug Then
                d = fc.d日付関係.月初(mFirstCare_共通情報.Selected基準年月)

                If fc.d日付関係.西暦YM_Int(fc.d日付関係.当日(False)) = fc.d日付関係.西暦YM_Int(d) Then
                    d = fc.d日付関係.西暦YMD_Date日指定(d, fc.d日付関係.日付D_Int(fc.d日付関係.当日(False)))
                End If
            End If

            .dateカレンダー._Myデフォルト年月 = d
            .dateカレンダー._Myデフォルト日付 = fc.d日付関係.日付D_Int(d)

            ' Clicking the date that is already selected raises no new click, so it does not
            ' reload the same day a second time.
            .dateカレンダー.Is選択済みの日付の再クリックを無視 = True

            ' 送迎一覧
            '------------------------------------------------
            .view送迎.AutoGenerateColumns = False

            ' The header shows 入所 or 入居 depending on fc_.Get入所Or入居, followed by 区分.
            .col入所区分.HeaderText = String.Format("{0}区分", fc_.Get入所Or入居())

            ' 送迎区分Visible is True only for the 特養, 老健 and 介護医療院 editions. In the other editions
            ' the 送迎区分 filter and the 送迎加算有無 column are hidden, and every row gets 対象外.
            If Not 送迎区分Visible Then
                .lbl送迎区分.Visible = False
                .cbo送迎区分.Visible = False

                ' The time-band label and combo move left into the gap the hidden controls leave.
                ' For example, if lbl入退所時間帯.Left is 300 and lbl送迎区分.Left is 200, then w is 100 and
                ' both move to 200.
                Dim w As Integer = .lbl入退所時間帯.Left - .lbl送迎区分.Left
                .lbl入退所時間帯.Left -= w
                .cbo入退所時間帯.Left -= w

                .col送迎加算有無.Visible = False
            End If

        End With
    End Sub


    ''' <summary>
    ''' Month buttons reload from the database. Filter combos and the name box only refilter the
    ''' held list. The order combo re-sorts the list and then refilters.
    ''' </summary>
    Private Sub AddHandlers()

        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler クライアントForm.Timer1.Tick, AddressOf クライアントForm_タイマー

        AddHandler クライアントForm.dateカレンダー._MyClick, AddressOf クライアントForm_カレンダーClick


        AddHandler クライアントForm.dateカレンダー._My前月ボタン_Click, AddressOf クライアントForm_対象年月Changed
        AddHandler クライアントForm.dateカレンダー._My翌月ボタン_Click, AddressOf クライアントForm_対象年月Changed
        AddHandler クライアントForm.dateカレンダー._My前年ボタン_Click, AddressOf クライアントForm_対象年月Changed
        AddHandler クライアントForm.dateカレンダー._My翌年ボタン_Click, AddressOf クライアントForm_対象年月Changed

        AddHandler クライアントForm.cbo入所区分.SelectedIndexChanged, AddressOf クライアントForm_Change条件
        AddHandler クライアントForm.cbo入退所区分.SelectedIndexChanged, AddressOf クライアントForm_Change条件
        AddHandler クライアントForm.cbo送迎区分.SelectedIndexChanged, AddressOf クライアントForm_Change条件
        AddHandler クライアントForm.cbo入退所時間帯.SelectedIndexChanged, AddressOf クライアントForm_Change条件
        AddHandler クライアントForm.cbo送迎車.SelectedIndexChanged, AddressOf クライアントForm_Change条件
        AddHandler クライアントForm.cbo運転手.SelectedIndexChanged, AddressOf クライアントForm_Change条件
        AddHandler クライアントForm.txt氏名.TextChanged, AddressOf クライアントForm_Change条件
        AddHandler クライアントForm.cbo表示順.SelectedIndexChanged, AddressOf クライアントForm_Change表示順

        AddHandler クライアントForm.view送迎.CellDoubleClick, AddressOf クライアントForm_view送迎_CellDoubleClick
        AddHandler クライアントForm.view送迎.CellFormatting, AddressOf クライアントForm_view送迎_CellFormatting
        AddHandler クライアントForm.view送迎.CellPainting, AddressOf クライアントForm_view送迎_CellPainting
        AddHandler クライアントForm.view送迎.RowPostPaint, AddressOf クライアントForm_view送迎_RowPostPaint

    End Sub

    ''' <summary>
    ''' The data is loaded here unless Is初回のみ実行 is set. A load error is shown in a message box, and
    ''' the base start-up and the one-second clock timer still run.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()

        If Not Is初回のみ実行 Then
            Try
                Me.Make初期データリスト()

            Catch ex As Exception
                MsgBox("送迎管理：New で、エラーが発生しました。- " & ex.Message)
            End Try
        End If

        MyBase.クライアントForm_Myプログラム開始()

        With クライアントForm
            .Timer1.Interval = 1000
            .Timer1.Enabled = True
            .Cursor = Cursors.Default
        End With

    End Sub
    Private Sub クライアントForm_対象年月Changed(sender As Object, e As EventArgs)
        If mIs初期化中 Then Exit Sub

        Me.一覧表示データ_読み直し()

    End Sub

    Private Sub クライアントForm_Change条件(sender As Object, e As EventArgs)
        If mIs初期化中 Then Exit Sub

        Me.Reload画面上のリスト()

    End Sub

    ''' <summary>
    ''' The rows already loaded are sorted in place with the chosen comparison, so no database read
    ''' is needed before the refilter.
    ''' </summary>
    Private Sub クライアントForm_Change表示順(sender As Object, e As EventArgs)
        If mIs初期化中 Then Exit Sub

        Me.一覧データリスト.Sort(c一覧表示_送迎管理.GetComparison(クライアントForm.Condition表示順))
        Reload画面上のリスト()
    End Sub
    Public Overrides Sub Reload画面上のリスト(Optional isRenew As Boolean = False)
        Me.Update一覧()
    End Sub
    ''' <summary>
    ''' After this the form reference is Nothing, which クライアントForm_最小化 checks before it does
    ''' anything.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    ''' <summary>
    ''' The day's transports from the schedule: each booking (T_施設利用管理_部屋予約) that begins on 対象日 by an
    ''' admission or ends on it by a discharge (not a room change) is a row, with its room, its time and the transport
    ''' registered for it (FK_送迎_入所 / FK_送迎_退所 → T_施設利用管理_送迎情報), sorted by the chosen order.
    ''' </summary>
    Public Overrides Sub Make初期データリスト(ByVal LoadList() As Object)
        ' All the bookings for the day are read first, the transport records and vehicles are
        ' loaded once into memory, and then each booking is expanded into at most one admission
        ' row and one discharge row.
        Dim 日 As Date = 対象日.Date
        Dim 予約リスト As New List(Of cデータ_予約情報)
        Dim ado As cAdo = fc.AdoObj_Seq
        ' The query takes bookings that overlap any part of the day. For day D, a booking
        ' qualifies if its 開始日 is on or before D 23:59:59 and its 終了日 is on or after D 00:00:00.
        ' Soft-deleted records (レコード削除情報 not null) are excluded.
        ado.GetRs("SELECT * FROM [T_施設利用管理_部屋予約] WHERE [開始日] <= @p0 AND [終了日] >= @p1 AND [レコード削除情報] IS NULL", 日.AddDays(1).AddSeconds(-1), 日)
        Do Until ado.EOF
            予約リスト.Add(New cデータ_予約情報(ado))
            ado.MoveNext()
        Loop
        ' This runs on the whole booking list, with the month of 日 as a year-month integer, before
        ' the _pIs開始日は入所日 and _pIs終了日は退所日 flags are read in the loop below.
        c施設利用管理_New加算見直し_入所期間管理.s_Set入退所または転室情報(fc.d日付関係.西暦YM_Int(日), 予約リスト)
        Dim 送迎情報 As New Dictionary(Of Integer, cデータ_送迎情報)
        ' Every transport record is keyed by PK_送迎. Because the code assigns by key rather than
        ' using Add, a duplicate key keeps the last record read instead of throwing.
        For Each a As cAdo In New SelectAll("T_施設利用管理_送迎情報", "", "", Nothing)
            Dim s As New cデータ_送迎情報(a)
            送迎情報(s.PK_送迎) = s
        Next
        Dim 送迎車 = cデータ_基本.MakeリストOf基本データ(Of cデータ_登録_送迎車)("M_登録情報_送迎車", Nothing, "表示順", "")
        Dim l As New List(Of c一覧表示_データクラス)
        For Each r As cデータ_予約情報 In 予約リスト
            ' A booking that starts and ends on the same day, with both ends being admission and
            ' discharge, gives two rows: one with the start time and one with the end time.
            For Each 入所 As Boolean In {True, False}
                If 入所 AndAlso Not (r.開始日.Date = 日 AndAlso r._pIs開始日は入所日) Then Continue For
                If Not 入所 AndAlso Not (r.終了日.Date = 日 AndAlso r._pIs終了日は退所日) Then Continue For
                Dim row As New c一覧表示_送迎管理 With {
                    .利用者キャッシュデータ = mCashManager.Get利用者情報(r.FK_利用者), .予約情報 = r, .部屋情報 = mCashManager.Get部屋情報(r.FK_部屋コード),
                    .入所区分 = If(r._pIs利用はショートステイ, c一覧表示_送迎管理.enum入所区分.ショート, c一覧表示_送迎管理.enum入所区分.入所),
                    .入退所区分 = If(入所, c一覧表示_送迎管理.enum入退所区分.入所, c一覧表示_送迎管理.enum入退所区分.退所),
                    .PK_送迎 = If(入所, r.FK_送迎_入所, r.FK_送迎_退所),
                    .表示用_入退所時刻 = If(入所, r.開始時刻, r.終了時刻)}
                row.表示用_ベッド = row.部屋情報(r.FK_部屋コード)
                Dim t As TimeSpan
                ' Appending "" turns a missing time into an empty string, so TryParse fails and
                ' 入退所時刻 stays without a value. Such a row only passes the 未設定 time filter. A time
                ' such as "09:30" parses to 9 h 30 min and falls in 午前.
                If TimeSpan.TryParse(row.表示用_入退所時刻 & "", t) Then row.入退所時刻 = t
                ' The booking's 送迎加算 (迎えのみ, 送りのみ, 送迎) gives the way of this row, else なし.
                Dim way As Integer = If(入所, en.送迎加算_タイプ.迎えのみあり, en.送迎加算_タイプ.送りのみあり)
                ' The row becomes 迎 (admission) or 送 (discharge) only when the booking's 送迎区分
                ' shares a bit with the matching "only" flag. Otherwise it is なし.
                row.送迎区分 = If(Not 送迎区分Visible, c一覧表示_送迎管理.enum送迎区分.対象外,
                               If((r.en送迎区分 And way) <> 0, If(入所, c一覧表示_送迎管理.enum送迎区分.迎, c一覧表示_送迎管理.enum送迎区分.送), c一覧表示_送迎管理.enum送迎区分.なし))
                Dim s As cデータ_送迎情報 = Nothing
                ' When PK_送迎 is 0 or below, or has no matching record, the vehicle, driver,
                ' companions and memo are left empty.
                If row.PK_送迎 > 0 AndAlso 送迎情報.TryGetValue(row.PK_送迎, s) Then
                    row.送迎車情報 = 送迎車.FirstOrDefault(Function(c) c.PK_送迎車 = s.FK_送迎車)
                    If s.運転手職員コード <> "" Then row.運転手情報 = mCashManager.Get職員情報(s.運転手職員コード)
                    If row.運転手情報 IsNot Nothing Then row.表示用_運転手 = row.運転手情報.Sei & " " & row.運転手情報.Mei
                    ' The companion CSV is split on commas and empty entries are dropped. Codes
                    ' with no cached staff member are also dropped, and the remaining names are
                    ' joined with "、". For example, "A01,,B02" looks up two codes.
                    row.表示用_同行者 = String.Join("、", (s.同行者職員コードCSV & "").Split(","c).Where(Function(k) k <> "").Select(Function(k) mCashManager.Get職員情報(k)).Where(Function(k) k IsNot Nothing).Select(Function(k) k.Sei & " " & k.Mei))
                    row.表示用_送迎時メモ = s.送迎時メモ
                End If
                l.Add(row)
            Next
        Next
        ' The rows are sorted by the current display order before they are stored, so a reload
        ' keeps the order the user chose.
        l.Sort(c一覧表示_送迎管理.GetComparison(クライアントForm.Condition表示順))
        一覧データリスト = l
        データセット_現在情報更新()
    End Sub

    Public Overrides Sub 一覧表示データ_読み直し()

        Me.Make初期データリスト()
        Me.Reload画面上のリスト(True)

    End Sub


    Public Overrides Function Is条件_一致(id As c一覧表示_データクラス) As Boolean

        ' The base class conditions are checked first. Each condition below is skipped when it is
        ' set to its "no filter" value (None, Int32.MinValue or an empty string).
        If Not MyBase.Is条件_一致(id) Then Return False

        Dim destID As c一覧表示_送迎管理 = id

        With クライアントForm

            If .Condition入所区分 <> c一覧表示_送迎管理.enum入所区分.None Then
                If destID.入所区分 <> .Condition入所区分 Then Return False
            End If

            If .Condition入退所区分 <> c一覧表示_送迎管理.enum入退所区分.None Then
                If destID.入退所区分 <> .Condition入退所区分 Then Return False
            End If

            If .Condition送迎区分 <> c一覧表示_送迎管理.enum送迎区分.None Then
                ' The row passes only when every bit of its 送迎区分 is also set in the condition, so
                ' a condition that combines several kinds shows each of them.
                If (.Condition送迎区分 And destID.送迎区分) <> destID.送迎区分 Then Return False
            End If

            ' Noon is the boundary: 12:00 counts as 午後. Rows with no time are excluded from both
            ' 午前 and 午後.
            If .Condition時間帯 = c一覧表示_送迎管理.enum時間帯.午前 Then
                If Not destID.入退所時刻.HasValue _
                    OrElse destID.入退所時刻.Value >= TimeSpan.FromHours(12) Then
                    Return False
                End If

            ElseIf .Condition時間帯 = c一覧表示_送迎管理.enum時間帯.午後 Then
                If Not destID.入退所時刻.HasValue _
                    OrElse destID.入退所時刻.Value < TimeSpan.FromHours(12) Then
                    Return False
                End If
            ElseIf .Condition時間帯 = c一覧表示_送迎管理.enum時間帯.未設定 Then
                If destID.入退所時刻.HasValue Then Return False
            End If

            ' Int32.MaxValue means "no vehicle", so only rows without a registered vehicle pass.
            ' Any other key must equal the row's vehicle PK.
            If .Condition送迎車キー <> Int32.MinValue Then
                If destID.送迎車情報 Is Nothing Then
                    If .Condition送迎車キー <> Int32.MaxValue Then Return False
                Else
                    If .Condition送迎車キー <> destID.送迎車情報.PK_送迎車 Then Return False
                End If
            End If

            ' The key "NONE" selects rows that have no driver. Any other key must equal the
            ' driver's staff code.
            If .Condition運転手職員キー <> "" Then
                If destID.運転手情報 Is Nothing Then
                    If .Condition運転手職員キー <> "NONE" Then Return False
                Else
                    If .Condition運転手職員キー <> destID.運転手情報.SyokuinCode Then Return False
                End If
            End If


            If Not String.IsNullOrEmpty(.Condition利用者名ｶﾅ) Then

                ' The name filter is a prefix match on the user's kana name.
                If Not destID.利用者キャッシュデータ.simeiKana.StartsWith(.Condition利用者名ｶﾅ) Then
                    Return False
                End If

            End If
        End With

        Return True
    End Function


    ''' <summary>
    ''' Each call binds a new filtered BindingList. Clearing CurrentCell leaves no row selected, and
    ''' printing is enabled only when at least one row is shown.
    ''' </summary>
    Private Sub Update一覧()

        Dim l As New System.ComponentModel.BindingList(Of c一覧表示_送迎管理)

        For Each id As c一覧表示_データクラス In Me.一覧データリスト
            If Me.Is条件_一致(id) Then
                l.Add(id)
            End If
        Next

        クライアントForm.送迎一覧BindingSource.DataSource = l
        クライアントForm.view送迎.CurrentCell = Nothing

        Me.画面_lbl表示件数.Text = String.Format("表示件数：{0}件", l.Count)
        クライアントForm.btn印刷.Enabled = l.Count > 0
    End Sub

    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean

        '2016/07/02 あるところで return False していたため、このままでは ok だったはず。。今回は暫定的に True

        Return True
    End Function


    Private Sub クライアントForm_最小化(sender As Object, e As EventArgs)

        If クライアントForm Is Nothing Then Exit Sub

        ' The common category list is shown or hidden together with the form's visibility.
        If クライアントForm.Visible Then
            Me.カテゴリ別共通リスト_通常表示()
        Else
            Me.カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' When the dialog closes with any result other than OK, start-up runs again, which reloads the
    ''' data unless Is初回のみ実行 is set and restarts the timer.
    ''' </summary>
    Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()

        '0:閉じる 
        If Run.利用者一覧リスト付き_ダイアログ_戻り値 <> FCLib.en.吹き出し_戻り値.OK Then
            Me.クライアントForm_Myプログラム開始()
        End If

    End Sub

    ''' <summary>
    ''' The clicked day becomes the calendar's default day. The clock tick runs at once with
    ''' mOldTime cleared, the list is reloaded for the new day, and focus returns to the calendar.
    ''' </summary>
    Private Sub クライアントForm_カレンダーClick(sender As MyCalendar, clickDate As Date, dayList() As Boolean)

        If mIs初期化中 Then Exit Sub

        mOldTime = Nothing

        With クライアントForm

            .dateカレンダー._Myデフォルト日付 = fc.d日付関係.日付D_Int(clickDate)
        End With

        クライアントForm_タイマー(Nothing, Nothing)

        Me.一覧表示データ_読み直し()

        クライアントForm.dateカレンダー.Focus()

    End Sub

    ''' <summary>
    ''' On every tick the date panel is updated with the current time.
    ''' </summary>
    Private Sub クライアントForm_タイマー(sender As Object, e As EventArgs)

        Dim s As String = fc.d日付関係.和暦YMDHMS(fc.d日付関係.当日(False))

        With クライアントForm
            .My日付表示パネル1._My日付 = fc.d日付関係.当日(False)
        End With
        Dim isTimer_10分 As Boolean = mAdo.isNullDate(mOldTime)     '初期状態は、Timer 起動
        Dim isタイマー_15分 As Boolean = mAdo.isNullDate(mOldTime_Data)     '初期状態は、Timer 起動

        ' Once mOldTime is set, a tick counts as due when at least 60 seconds have passed, or when
        ' the formatted current time ends in "00". Only a due tick moves mOldTime forward.
        If Not isTimer_10分 Then
            Dim s10分diff As Long = DateDiff(DateInterval.Second, mOldTime, fc.d日付関係.当日(False))

            If s10分diff >= 60 Or "00" = Mid(s, Len(s) - 1, 2) Then
                isTimer_10分 = True
                Dim s15分diff As Long = DateDiff(DateInterval.Second, mOldTime_Data, fc.d日付関係.当日(False))

                If s15分diff >= (15 * 60) Then
                    isタイマー_15分 = True
                End If


            End If

        End If

        If isTimer_10分 Then
            mOldTime = fc.d日付関係.当日(False)
        End If

    End Sub

    Private Sub クライアントForm_dateカレンダー_Refresh()
        クライアントForm.dateカレンダー.Refresh()

    End Sub


    ''' <summary>
    ''' Header clicks (RowIndex below 0) are ignored, and so are rows that cannot take transport
    ''' data. For those rows a message names the setting needed: 迎え for admission rows and 送り for
    ''' discharge rows.
    ''' </summary>
    Private Sub クライアントForm_view送迎_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)

        If e.RowIndex < 0 Then Exit Sub

        Dim iData As c一覧表示_送迎管理 = TryCast(クライアントForm.送迎一覧BindingSource.Current, c一覧表示_送迎管理)
        If iData Is Nothing Then Exit Sub

        If Not iData.CanRegister送迎情報 Then

            Dim s入り As String = If(iData.入退所区分 = c一覧表示_送迎管理.enum入退所区分.入所, "迎え", "送り")
            MsgBox(String.Format("送迎加算が「送迎」または「{0}のみ」に設定されていません。", s入り))

            Exit Sub
        End If

        ' The dialog type stays 0 unless the row is an admission (送迎迎え) or a discharge (送迎送り).
        Dim t As en.送迎加算_タイプ = CType(0, en.送迎加算_タイプ)

        If iData.入退所区分 = c一覧表示_送迎管理.enum入退所区分.入所 Then
            t = en.送迎加算_タイプ.送迎迎え
        ElseIf iData.入退所区分 = c一覧表示_送迎管理.enum入退所区分.退所 Then
            t = en.送迎加算_タイプ.送迎送り
        End If


        ' The dialog receives the booking, the type and the row's current PK_送迎, which may be 0
        ' when nothing is registered yet.
        Dim form As New c施設利用管理_送迎情報(iData.予約情報, t, iData.PK_送迎)
        AddHandler form.ClosedAfterChange, AddressOf c施設利用管理_送迎情報_ClosedAfterChange

        '2016/4/27 フォーム拡大可能
        Dim isFormSizeable As Boolean = True

        Run.Show利用者一覧リスト付き_ダイアログ(form, False, Not isFormSizeable)
    End Sub

    Private Sub クライアントForm_view送迎_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
        If e.RowIndex < 0 Then Exit Sub

        '既に追加済みならそのままのものを使用する
        Dim i As String = クライアントForm.view送迎.Rows(e.RowIndex).Cells(0).ToolTipText
        If Not String.IsNullOrEmpty(i) Then Exit Sub

        Dim iData As c一覧表示_送迎管理 = TryCast(クライアントForm.view送迎.Rows(e.RowIndex).DataBoundItem, c一覧表示_送迎管理)
        If iData Is Nothing Then Exit Sub

        Dim sb As New Text.StringBuilder

        sb.AppendFormat("{0}：{1}", クライアントForm.col送迎車.HeaderText, iData.表示用_送迎車).AppendLine()
        sb.AppendFormat("{0}：{1}", クライアントForm.col運転手.HeaderText, iData.表示用_運転手).AppendLine()
        sb.AppendFormat("{0}：{1}", クライアントForm.col同行者.HeaderText, iData.表示用_同行者).AppendLine()

        sb.AppendFormat("{0}：", クライアントForm.col送迎時メモ.HeaderText).AppendLine()
        ' The memo is wrapped at 48 characters with vbCrLf. The loop appends the wrapped lines
        ' from the second element of the result onward, each on its own line.
        Dim sa() As String = fc.s文字関係.MakeSentence(iData.表示用_送迎時メモ, 48, vbCrLf, False, False)
        For i2 As Integer = 1 To sa.Length - 1
            sb.AppendLine(sa(i2))
        Next

        Dim d As String = sb.ToString


        Dim cell As DataGridViewCell
        ' The same text is put on every cell of the row, so hovering anywhere in the row shows it.
        For Each col As DataGridViewColumn In クライアントForm.view送迎.Columns
            cell = クライアントForm.view送迎.Rows(e.RowIndex).Cells(col.Index)
            cell.ToolTipText = d
        Next
    End Sub

    Private Sub クライアントForm_view送迎_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)

        Dim view As DataGridView = DirectCast(sender, DataGridView)

        If e.RowIndex < 0 Then Exit Sub

        If e.ColumnIndex = クライアントForm.col入所区分.Index Then

            Dim s As String = If(DirectCast(e.FormattedValue, String), String.Empty)

            ' Only text in the 入所区分 column that ends in "（予）" is custom-painted. For example,
            ' "ショート（予）" is drawn with "ショート" in the normal or selected colour and "（予）" in red.
            ' Other text is left to the default painting.
            Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(s, "^(.+)(（予）)$")

            If m.Success Then

                Dim g As Graphics = e.Graphics
                Dim selected As Boolean = (e.State And DataGridViewElementStates.Selected) = DataGridViewElementStates.Selected
                e.PaintBackground(e.CellBounds, selected)

                Using fmt As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}


                    ' Measuring the two character ranges inside the centred layout gives each part
                    ' the position it would have if the whole string were drawn at once, so the
                    ' two-colour text sits where the plain text would.
                    fmt.SetMeasurableCharacterRanges(
                        {
                        New CharacterRange(0, m.Groups(1).Length),
                        New CharacterRange(m.Groups(1).Length, m.Groups(2).Length)
                        })


                    Dim ra() As Region = g.MeasureCharacterRanges(s, e.CellStyle.Font, e.CellBounds, fmt)
                    Dim color As Color = If(selected, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor)

                    Using br As New SolidBrush(color)
                        g.DrawString(m.Groups(1).Value, e.CellStyle.Font, br, ra(0).GetBounds(g).Location)
                    End Using
                    g.DrawString(m.Groups(2).Value, e.CellStyle.Font, Brushes.Red, ra(1).GetBounds(g).Location)

                End Using


                ' Marking the event handled stops the grid from drawing the cell again on top of
                ' this painting.
                e.Handled = True

            End If


        End If


    End Sub

    Private Sub クライアントForm_view送迎_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs)
        If e.RowIndex < 0 Then Exit Sub

        Dim view As DataGridView = DirectCast(sender, DataGridView)

        Dim row As DataGridViewRow = DirectCast(view.Rows(e.RowIndex), DataGridViewRow)

        Dim idata As c一覧表示_送迎管理 = TryCast(row.DataBoundItem, c一覧表示_送迎管理)

        If idata Is Nothing Then Exit Sub

        Dim sty As DataGridViewCellStyle = row.DefaultCellStyle

        ' Rows that cannot take transport data are grey, which matches the rows that double-click
        ' rejects.
        If idata.CanRegister送迎情報 Then
            sty.ForeColor = Color.Black
        Else
            sty.ForeColor = Color.Gray
        End If

    End Sub

    Private Sub c施設利用管理_送迎情報_ClosedAfterChange(sender As Object, e As EventArgs)

        ' The selected row's PK_送迎 is saved before the reload replaces all the rows. Afterwards,
        ' the first row with the same PK becomes current again. When that PK is 0, nothing is
        ' reselected.
        Dim cData As c一覧表示_送迎管理 = TryCast(クライアントForm.送迎一覧BindingSource.Current, c一覧表示_送迎管理)
        Dim keyPK As Int32 = 0

        If cData IsNot Nothing Then keyPK = cData.PK_送迎

        Me.一覧表示データ_読み直し()

        If keyPK > 0 Then
            Dim iData As c一覧表示_送迎管理

            With クライアントForm.view送迎
                For Each r As DataGridViewRow In .Rows
                    iData = TryCast(r.DataBoundItem, c一覧表示_送迎管理)
                    If iData IsNot Nothing AndAlso iData.PK_送迎 = keyPK Then
                        .CurrentCell = r.Cells(0)
                        Exit Sub
                    End If
                Next

            End With

        End If

    End Sub

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()

    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Click(hokensyaNo As String)


    End Sub



    ''' <summary>
    ''' This is fixed by the product edition. It controls the 送迎区分 filter, the column, the row
    ''' values and the report layout.
    ''' </summary>
    Private ReadOnly 送迎区分Visible As Boolean = (fc.Is特養版 OrElse fc.Is老健版 OrElse fc.Is介護医療院版)
    Public Overrides Function InvokePrintData() As Boolean

        Dim 印刷者 As String

        ' An empty login or the admin login prints ten spaces as the printer's name. Any other
        ' login prints the staff member's family and given names.
        If String.IsNullOrEmpty(PropRes.LoginUserId) OrElse PropRes.LoginUserId.Equals("admin", StringComparison.OrdinalIgnoreCase) Then
            印刷者 = New String(" "c, 10)
        Else
            Dim iData As cデータ_ログイン = mCashManager.Get職員情報(PropRes.LoginUserId)
            印刷者 = String.Format("{0} {1}", iData.Sei, iData.Mei)
        End If

        With クライアントForm

            Dim 項目1 As New PairList(Of String, String)

            項目1.Add(.lbl入所区分.Text, .cbo入所区分.Text)
            項目1.Add(.lbl入退所区分.Text, .cbo入退所区分.Text)

            ' The 送迎区分 caption appears in the report header only in the editions where the filter
            ' is visible.
            If 送迎区分Visible Then
                項目1.Add(.lbl送迎区分.Text, .cbo送迎区分.Text)
            End If

            Dim 項目2 As New PairList(Of String, String)
            項目2.Add(.lbl送迎車.Text, .cbo送迎車.Text)
            項目2.Add(.lbl運転手.Text, .cbo運転手.Text)

            Dim 入退所時間帯 As New KeyValuePair(Of String, String)(.lbl入退所時間帯.Text, .cbo入退所時間帯.Text)

            Dim 表示順 As String = .cbo表示順.Text

            Using rpt As New rpt送迎管理表(
                対象日,
                印刷者,
                項目1,
                項目2,
                入退所時間帯,
                表示順,
                送迎区分Visible)

                ' The report prints the list that is currently bound, so it holds exactly the
                ' filtered, sorted rows shown on screen.
                rpt.DataSourceAsList = .送迎一覧BindingSource.DataSource

                ' The preview is shown in landscape, with the report's own title and the saved
                ' print settings.
                Dim lay As New c印刷プレビューActiveReports(AR_en.印刷_方向.横, rpt送迎管理表.帳票タイトル, fcReport印刷.Get印刷設定(), False, False)
                lay.Show(rpt)
            End Using
        End With


    End Function

End Class
