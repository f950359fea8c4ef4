' Shows care-record report entries as a paged grid: it reads the search settings held by the
' condition sub-screen, builds SQL WHERE fragments for each record table, loads rows only for
' residents who hold a room reservation today, and shows 30 records per page under a shaded header
' row for each resident. LoadData must run Load検索条件 first, because it fills the shared condition
' fields and the resident key list that CreateListImpレポート then reads. Data2Screen renders only the
' slice for m現在表示ページ, so callers set the page and refresh the page links before calling it. The
' print and PDF-issue buttons rebuild their own list through the same condition-and-load path and
' drop progress records whose print option is not "1". A one-second timer refreshes the date panel
' and reloads when the displayed deadline date changes, while nested classes paint the merged
' column headers, the resident group rows and the placeholder item that marks each group.
Imports FCLib
Imports FcReports
Imports GrapeCity.ActiveReports.Document.Section
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Has no single base data record of its own: Getデータ_基本 returns Nothing, and every record is
''' reached through the grid's bound list.
''' </summary>
Public Class cレポート一覧
    Inherits c画面_基本_XXリストなし
#Region "フィールド"
    ''' <summary>
    ''' Main list form, created in the constructor and registered with Run; クライアントForm_Nothing drops
    ''' the reference after closing the condition form.
    ''' </summary>
    Private WithEvents クライアントForm As fレポート一覧
    ''' <summary>
    ''' Condition dialog; Init検索条件画面 replaces it with a new instance whenever the button is pressed
    ''' while it is hidden.
    ''' </summary>
    Private WithEvents 検索条件指定Form As fレポート_検索条件指定
    ''' <summary>
    ''' Current condition set, copied from kensaku_subform on every Load検索条件 and handed to each new
    ''' cレポート_画面制御_検索設定.
    ''' </summary>
    Private 検索条件 As cレポート_データ_検索条件.検索条件
    ''' <summary>
    ''' Owns the condition dialog; its get検索条件セット is the single source read by Load検索条件 and passed
    ''' to the print and PDF report objects.
    ''' </summary>
    Private kensaku_subform As cレポート_画面制御_検索設定

    ''' <summary>
    ''' Bound data source for the current page: group placeholder items mixed with record items, so
    ''' grid row indices match this list's indices, which Data2Screen and the click handler both
    ''' rely on.
    ''' </summary>
    Private displayList As List(Of Iデータ_レポート) = New List(Of Iデータ_レポート)

    Private ReadOnly LinkColor As System.Drawing.Color = Color.FromArgb(0, 0, 255)
    Private ReadOnly HeaderFontSize As Single = 11.25
    Private ReadOnly HeaderFontName As String = "MS UI Gothic"
    Private ReadOnly CellFontSize As Single = 9
    Private ReadOnly CellFontSize_掲載 As Single = 12

    Private ReadOnly CellFontName As String = "ＭＳ ゴシック"

    ''' <summary>
    ''' Each of these names is used as a column Name and as its DataPropertyName, so it must match a
    ''' property of Iデータ_レポート; Getソート列 is also used with CallByName.
    ''' </summary>
    Private Const GetImage掲載 As String = "GetImage掲載"
    Private Const GetString利用者名 As String = "GetString利用者名"
    Private Const GetString記録日時 As String = "GetString記録日時"
    Private Const GetString分類 As String = "GetString分類"
    Private Const GetImage内容 As String = "GetImage内容"
    Private Const GetString内容 As String = "GetString内容"
    Private Const GetString職種 As String = "GetString職種"
    Private Const GetString記録者 As String = "GetString記録者"
    Private Const GetDateソート用日付 As String = "GetDateソート用日付"
    Private Const GetString職員情報 As String = "GetString職員情報"
    Private Const GetDateソート用掲載期限日 As String = "GetDateソート用掲載期限日"
    Private Const GetStringソート用利用者名 As String = "GetStringソート用利用者名"
    Private Const GetInteger掲載期間 As String = "GetInteger掲載期間"
    Private Const GetString利用者キー As String = "GetString利用者キー"

    ''' <summary>
    ''' Name of the property read through CallByName in Data2Screen and written into the 職種 column
    ''' cell of every record row.
    ''' </summary>
    Private Const Getソート列 As String = GetString利用者名
    ''' <summary>
    ''' Width of the job-type column; in 生活介護 mode that column is hidden and this width is added to
    ''' the 記録者 column instead.
    ''' </summary>
    Private Const Get職種width As Integer = 90

    ''' <summary>
    ''' Category name meaning "progress records only": Load経過記録 adds no category filter for it, and
    ''' Loadレポート skips its table when the selected name equals it.
    ''' </summary>
    Private Const m分類_経過記録_名称 As String = "経過記録のみ"
    Private Const m分類_バイタル_名称 As String = "バイタル記録"
    Private Const m分類_入浴記録_名称 As String = "入浴記録"
    Private Const m分類_排泄記録_名称 As String = "排泄記録"
    Private Const m分類_食事水分_名称 As String = "食事/水分摂取記録"

    ''' <summary>
    ''' Records per page; group rows are added on top of these and are not counted.
    ''' </summary>
    Private Const m表示行数 As Integer = 30

    ''' <summary>
    ''' Name of the last job-type entry picked up by Load検索条件; empty when no job type is selected.
    ''' </summary>
    Private m検索_職種 As String

    ''' <summary>
    ''' Grid row index of the last clicked record on this page, or -1 for none; the next click uses
    ''' it to reset that row's colours.
    ''' </summary>
    Private mページ内相対位置 As Integer
    ''' <summary>
    ''' Update key of the record last edited and confirmed through its dialog.
    ''' </summary>
    Private m選択行_更新キー As String

    Private mOldTime As DateTime = New DateTime()
    Private mOldTime_Data As DateTime = New DateTime()

#End Region

#Region "クラス変数"
    ''' <summary>
    ''' Suffix appended after the deadline date shown in lbl期限.
    ''' </summary>
    Private Const 期限_str As String = "期限以降を表示"
    ''' <summary>
    ''' List built for print and PDF issue, kept apart from ListImpレポート so printing does not change
    ''' what the grid pages through.
    ''' </summary>
    Private List印刷用Imp申し送り As List(Of Iデータ_レポート) = New List(Of Iデータ_レポート)

    ''' <summary>
    ''' Raw keyword text from the conditions; an empty value means no keyword filter is added.
    ''' </summary>
    Private m検索キーワード As String
    ''' <summary>
    ''' Keywords split on half- and full-width spaces with empty entries removed; used for the LIKE
    ''' filter and for colouring matches.
    ''' </summary>
    Private m検索_キーワードリスト As New List(Of String)

    ''' <summary>
    ''' Full sorted result of the last LoadData; paging and the result counts are taken from it.
    ''' </summary>
    Private ListImpレポート As List(Of Iデータ_レポート) = New List(Of Iデータ_レポート)
    ''' <summary>
    ''' Set by getRiyoshaString when at least one current room reservation is found; while False,
    ''' CreateListImpレポート returns an empty list without querying any table.
    ''' </summary>
    Private isResidentExits As Boolean
    ''' <summary>
    ''' Record date range, inclusive at both ends; Load検索条件 sets EndDate to 23:59 of its day.
    ''' </summary>
    Private StartDate As DateTime
    Private EndDate As DateTime
    ''' <summary>
    ''' Per-table category entries; get個別分類 looks up a table's name and selection value here.
    ''' </summary>
    Private _pStr分類リスト As cレポート_データ_検索条件.コントロール情報()
    ''' <summary>
    ''' Reporter code from the conditions; when empty, Set報告者検索SQL filters by the job-type staff
    ''' codes instead.
    ''' </summary>
    Private _pStr報告者番号 As String = ""
    Private _p経過記録分類 As String = ""
    Private _p経過記録表示有無 As Boolean = False
    ''' <summary>
    ''' Category and place names for progress records; each non-empty name becomes one OR term in
    ''' Load経過記録.
    ''' </summary>
    Private _p経過記録分類リスト As cレポート_データ_検索条件.経過記録条件()
    Private _p経過記録場所リスト As cレポート_データ_検索条件.経過記録条件()
    ''' <summary>
    ''' Display-period flags, mapped to 期間_選択項目 values 0, 1 and 2 by makeSQL掲載期間.
    ''' </summary>
    Private m掲載期間_3日間 As Boolean
    Private m掲載期間_1週間 As Boolean
    Private m掲載期間_1カ月 As Boolean
    ''' <summary>
    ''' Staff codes whose job type contains the selected job name; outside 生活介護 mode an empty list
    ''' makes both loaders skip their tables.
    ''' </summary>
    Private List職種 As List(Of String)
    ''' <summary>
    ''' Building and floor come from splitting the floor condition, remarks from the 備考 condition;
    ''' all three drive getRiyoshaString and makeSQLFK利用者.
    ''' </summary>
    Private 施設_棟 As String
    Private 施設_階 As String
    Private 施設_備考 As String
    ''' <summary>
    ''' Collects quoted resident keys from current reservations; makeSQLFK利用者 turns it into the
    ''' resident condition.
    ''' </summary>
    Private 入所者一覧 As cSqlString = New cSqlString
    ''' <summary>
    ''' Current page, counted from 1.
    ''' </summary>
    Private m現在表示ページ As Integer = 1
    ''' <summary>
    ''' Holds the total page count computed by Adjustページボタン, not the number of link labels.
    ''' </summary>
    Private mページボタン数 As Integer = 4

#End Region

#Region "クライアントフォーム関連"
    ''' <summary>
    ''' Returns Nothing because the screen edits no single record directly.
    ''' </summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean

    End Function


    ''' <summary>
    ''' Screen ID passed to CreateDlgケア記録 when a record's dialog is opened from this list.
    ''' </summary>
    Public Shared Function レポート_画面設定ID() As en.設定画面ID
        Return en.設定画面ID.レポート
    End Function

#End Region

#Region "expose"
    ''' <summary>
    ''' Closes the condition dialog before the main form reference is cleared, so the dialog does
    ''' not stay open alone.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        検索条件指定Form.Close()
        クライアントForm = Nothing
    End Sub
#End Region

    ''' <summary>
    ''' Order matters: the condition dialog must exist before kensaku_subform is built around it,
    ''' and the grids must have their columns before any data is bound.
    ''' </summary>
    Public Sub New()

        クライアントForm = New fレポート一覧()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        AddHandler_Sub()
        Init検索条件画面()
        Initグリッド()

        kensaku_subform = New cレポート_画面制御_検索設定(検索条件指定Form, 検索条件)

        With クライアントForm
            .lbl表示件数.Text = ""
            ' The hint is shown only when a night-shift end time is configured, matching the rule
            ' Disp期限 and makeSQL掲載期限 apply.
            If mCashManager.m初期値情報.夜勤_終了時刻 <> Nothing Then
                .lbl時間帯.Text = "(夜勤終了時刻の" & mCashManager.m初期値情報.夜勤_終了時刻.ToString("HH:mm") & "までは前日期限も表示)"
            Else
                .lbl時間帯.Text = ""
            End If
        End With

        ' True sets the deadline label without loading; the first load happens in
        ' クライアントForm_Myプログラム開始.
        Disp期限(True)

        If fc.Is生活介護版 Then
        End If
        m現在表示ページ = 1
    End Sub

    ''' <summary>
    ''' Only the three buttons are toggled; itemList is never read, so callers may pass Nothing as
    ''' the program-start routine does.
    ''' </summary>
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), isEnabled As Boolean)
        With クライアントForm
            .btn検索条件設定.Enabled = isEnabled
            .btnクリア.Enabled = isEnabled
            .btn印刷.Enabled = isEnabled
        End With
    End Sub

    ''' <summary>
    ''' All five page links share one handler that reads the target page from the clicked label's
    ''' text.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler クライアントForm.myTimer.Tick, AddressOf クライアントForm_タイマー
            AddHandler .btn印刷.Click, AddressOf Click_印刷ボタン
            AddHandler .btn設定.Click, AddressOf Click_設定
            AddHandler .btn発行.Click, AddressOf Click_発行
            AddHandler .btn検索条件設定.Click, AddressOf クライアントForm_btn検索条件設定_Click
            AddHandler .btnクリア.Click, AddressOf クライアントForm_btnクリア_Click
            AddHandler .LinkLblページ遷移1.Click, AddressOf クライアントForm_btnページ遷移_Click
            AddHandler .LinkLblページ遷移2.Click, AddressOf クライアントForm_btnページ遷移_Click
            AddHandler .LinkLblページ遷移3.Click, AddressOf クライアントForm_btnページ遷移_Click
            AddHandler .LinkLblページ遷移4.Click, AddressOf クライアントForm_btnページ遷移_Click
            AddHandler .LinkLblページ遷移5.Click, AddressOf クライアントForm_btnページ遷移_Click

            AddHandler .LinkLbl前へ.Click, AddressOf クライアントForm_LinkLbl前へ_Clcik
            AddHandler .LinkLbl次へ.Click, AddressOf クライアントForm_LinkLbl次へ_Clcik
            AddHandler .LinkLbl最初へ.Click, AddressOf クライアントForm_LinkLbl最初へ_Clcik
            AddHandler .LinkLbl最後へ.Click, AddressOf クライアントForm_LinkLbl最後へ_Clcik


            AddHandler .FormClosed, AddressOf クライアント_FormClosed

            ' Record-row clicks open that record's dialog; the other grid events are wired to
            ' handlers with little or no body, apart from Scroll, which repaints.
            AddHandler .dgv申し送り.CellMouseClick, AddressOf クライアント_dgv申し送り_CellClick
            AddHandler .dgv申し送り.CellMouseDoubleClick, AddressOf クライアント_dgv申し送り_CellMouseDoubleClick
            AddHandler .dgv申し送り.CellMouseEnter, AddressOf クライアント_dgv申し送り_CellMouseEnter
            AddHandler .dgv申し送り.CellMouseLeave, AddressOf クライアント_dgv申し送り_CellMouseLeave
            AddHandler .dgv申し送り.Scroll, AddressOf クライアント_dgv申し送り_Scroll

        End With


    End Sub

    ''' <summary>
    ''' Creates a fresh dialog and attaches handlers to it; called from the constructor and again
    ''' when the dialog is hidden, so each instance gets its handlers exactly once.
    ''' </summary>
    Private Sub Init検索条件画面()
        検索条件指定Form = New fレポート_検索条件指定

        AddHandler 検索条件指定Form.btn検索.Click, AddressOf 検索条件指定_Click_btn検索
        AddHandler 検索条件指定Form.btnキャンセル.Click, AddressOf 検索条件指定_Click_btnキャンセル

    End Sub

    ''' <summary>
    ''' The header grid and the data grid get identical columns so their column edges line up.
    ''' </summary>
    Private Sub Initグリッド()
        With クライアントForm
            makeGrid(.dgvHeader)
            makeGrid(.dgv申し送り)
        End With
    End Sub

    ''' <summary>
    ''' Field, Caption, CellWidth and both alignment arrays are parallel and indexed by Num up to
    ''' Field.Length; adding a column means adding an entry at the same position in each.
    ''' </summary>
    Private Sub makeGrid(ByRef dgv As MyReportDataGridView)
        Dim Field() As String = {GetString利用者名, GetImage掲載, GetString記録日時, GetString分類, GetImage内容, GetString内容,
                                 GetString職種, GetString記録者, GetDateソート用日付, GetString職員情報, GetDateソート用掲載期限日,
                                 GetStringソート用利用者名, GetInteger掲載期間, GetString利用者キー}
        Dim Col() As DataGridViewColumn
        ' 内容 and 報告者 each appear twice because each pair is painted as one wide header by
        ' cレポート一覧HeaderCell_連結.
        Dim Caption() As String = {"利用者", "掲載", "記録日時", "分類", "内容", "内容", "報告者", "報告者", "", "", "", "", "", ""}
        ' Zero widths belong to the hidden sort and key columns.
        Dim CellWidth() As Integer = {0, 32, 156,
                                    127, 105, 342, Get職種width, 93,
                                0, 0, 0, 0, 0, 0}

        Dim dgvAlignment() As DataGridViewContentAlignment = {DataGridViewContentAlignment.MiddleLeft,
            DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleLeft,
                                                              DataGridViewContentAlignment.MiddleLeft,
            DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleLeft,
                                                              DataGridViewContentAlignment.MiddleLeft,
            DataGridViewContentAlignment.MiddleLeft,
            DataGridViewContentAlignment.NotSet, DataGridViewContentAlignment.NotSet, DataGridViewContentAlignment.NotSet,
            DataGridViewContentAlignment.NotSet, DataGridViewContentAlignment.NotSet, DataGridViewContentAlignment.NotSet
                                                                  }
        Dim HeaderAlignment() As DataGridViewContentAlignment = {DataGridViewContentAlignment.MiddleCenter,
            DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleCenter,
                                                              DataGridViewContentAlignment.MiddleCenter,
            DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleCenter,
                                                              DataGridViewContentAlignment.MiddleCenter,
            DataGridViewContentAlignment.MiddleCenter,
            DataGridViewContentAlignment.NotSet, DataGridViewContentAlignment.NotSet, DataGridViewContentAlignment.NotSet,
            DataGridViewContentAlignment.NotSet, DataGridViewContentAlignment.NotSet, DataGridViewContentAlignment.NotSet
                                                                  }

        ' The 掲載 and 内容 image columns show icons; DataGridViewImageColumn(False) takes Image
        ' values rather than Icon values, and the 内容 text column uses the custom cell type that
        ' can colour parts of its text.
        Col = {New DataGridViewTextBoxColumn(), _
            New DataGridViewImageColumn(), _
            New DataGridViewTextBoxColumn(), _
            New DataGridViewTextBoxColumn(), _
            New DataGridViewImageColumn(False), _
            New MyBackColorCustomColumns(), _
            New DataGridViewTextBoxColumn(), _
            New DataGridViewTextBoxColumn(), _
            New DataGridViewTextBoxColumn(), _
            New DataGridViewTextBoxColumn(), _
            New DataGridViewTextBoxColumn(), _
            New DataGridViewTextBoxColumn(), _
            New DataGridViewTextBoxColumn(), _
            New DataGridViewTextBoxColumn(), _
            New DataGridViewTextBoxColumn()}


        Dim cWork As DataGridViewColumn
        Dim Num, i As Integer

        'ヘッダー
        dgv.EnableHeadersVisualStyles = False
        ' EnableHeadersVisualStyles must be off first, otherwise WinForms ignores the custom
        ' header font and colours.
        dgv.ColumnHeadersDefaultCellStyle.Font = _
            New Font(
            HeaderFontName,
            HeaderFontSize,
            dgv.ColumnHeadersDefaultCellStyle.Font.Style)
        ' Header height is fixed at 26 pixels and cannot be resized by the user.
        dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        dgv.ColumnHeadersHeight = 26

        ' Columns are cleared so that calling makeGrid again does not add a second set.
        dgv.Columns.Clear()

        For Num = 0 To Field.Length - 1
            cWork = Col(Num)

            ' The 内容 text column gets the merged header, whose Paint stretches it left over the 内容
            ' image column.
            If Field(Num) = GetString内容 Then
                cWork.HeaderCell = New cレポート一覧HeaderCell_連結
                cWork.HeaderCell.Style.Font =
                    New Font(HeaderFontName, HeaderFontSize)

                cWork.SortMode = DataGridViewColumnSortMode.NotSortable
            ElseIf Field(Num) = GetImage内容 Then

                cWork.HeaderCell = New cレポート一覧HeaderCell_連結
                ' NullValue = Nothing makes rows without an image show a blank cell instead of the
                ' default missing-image picture.
                cWork.DefaultCellStyle.NullValue = Nothing
                cWork.HeaderCell.Style.Font =
                    New Font(HeaderFontName, HeaderFontSize)

                cWork.SortMode = DataGridViewColumnSortMode.NotSortable

            ElseIf Field(Num) = GetImage掲載 Then
                ' Same blank-instead-of-placeholder rule for the display-period icon column, which
                ' also gets a smaller header font.
                cWork.DefaultCellStyle.NullValue = Nothing
                cWork.HeaderCell.Style.Font =
                    New Font(HeaderFontName, 8.2F)
                cWork.SortMode = DataGridViewColumnSortMode.NotSortable
            Else
                ' Every other column except 利用者名 also gets the merged header class, but only the
                ' 内容 and 職種/記録者 pairs are actually widened by it; 利用者名 keeps its default header,
                ' whose sort mode Data2Screen switches.
                If Field(Num) <> GetString利用者名 Then
                    cWork.HeaderCell = New cレポート一覧HeaderCell_連結
                    cWork.HeaderCell.Style.Font =
                        New Font(HeaderFontName, HeaderFontSize)
                    cWork.SortMode = DataGridViewColumnSortMode.NotSortable
                End If

                ' Hidden columns: the user name, sort-only and key columns, and in 生活介護 mode the
                ' job-type column too.
                If Field(Num) = GetString利用者名 OrElse
        Field(Num) = GetDateソート用日付 OrElse
        Field(Num) = GetString職員情報 OrElse
        Field(Num) = GetDateソート用掲載期限日 OrElse
        Field(Num) = GetStringソート用利用者名 OrElse
        Field(Num) = GetInteger掲載期間 OrElse
        Field(Num) = GetString利用者キー OrElse
        (Field(Num) = GetString職種 AndAlso fc.Is生活介護版) Then

                    cWork.Visible = False
                End If
            End If

            '共通設定
            cWork.DefaultCellStyle.BackColor = Color.White
            ' Selection colours equal the normal colours, so a clicked cell is not visibly
            ' highlighted.
            cWork.DefaultCellStyle.ForeColor = Color.Black
            cWork.DefaultCellStyle.SelectionBackColor = Color.White
            cWork.DefaultCellStyle.SelectionForeColor = Color.Black
            ' Binding reads the property with this name from each list item, so Name and
            ' DataPropertyName must stay the same text.
            cWork.Name = Field(Num)
            cWork.DataPropertyName = Field(Num)
            cWork.HeaderText = Caption(Num)
            ' A width under MinimumWidth (the hidden columns' 0) takes MinimumWidth, as .NET does; Mono would throw.
            cWork.Width = Math.Max(CellWidth(Num), cWork.MinimumWidth)

            ' In 生活介護 mode the reporter column takes the hidden job-type column's width: 93 + 90 =
            ' 183.
            If fc.Is生活介護版 AndAlso Field(Num) = GetString記録者 Then
                cWork.Width += Get職種width
            End If


            cWork.DefaultCellStyle.Alignment = dgvAlignment(Num)
            cWork.HeaderCell.Style.Alignment = HeaderAlignment(Num)
            ' The display-period column uses a larger bold font; all other columns use the regular
            ' cell font.
            If Field(Num) = GetImage掲載 Then
                cWork.DefaultCellStyle.Font =
                    New Font(CellFontName, CellFontSize_掲載, FontStyle.Bold)

            Else
                cWork.DefaultCellStyle.Font =
                    New Font(CellFontName, CellFontSize)
            End If

            i = dgv.Columns.Add(cWork)

        Next Num
    End Sub

#Region "検索・戻るボタンクリック"
    ''' <summary>
    ''' The sub-controller validates the dialog and returns False to keep it open; on success the
    ''' list is reloaded, reset to page 1 and rendered, then the main frame is shown again.
    ''' </summary>
    Private Sub 検索条件指定_Click_btn検索(sender As Object, e As EventArgs)
        If kensaku_subform.Click_btn検索 = False Then
            Exit Sub
        End If
        LoadData()
        m現在表示ページ = 1
        Setページ遷移ボタン表示()
        Data2Screen()
        ShowクライアントForm()
    End Sub
    Private Sub 検索条件指定_Click_btnキャンセル(sender As Object, e As EventArgs)
        ' Cancel lets the sub-controller handle the dialog and returns to the main frame without
        ' reloading.
        kensaku_subform.Click_btnキャンセル()
        ShowクライアントForm()
    End Sub
#End Region

    ''' <summary>
    ''' Runs every second once the program starts; it updates the date panel and then lets Disp期限
    ''' decide whether the list must be reloaded.
    ''' </summary>
    Private Sub クライアントForm_タイマー(sender As Object, e As EventArgs)
        ''最新に更新
        Dim s As String
        With クライアントForm
            ' Era-style date-time text for now, of which the last two characters are examined
            ' below.
            s = fc.d日付関係.和暦YMDHMS(fc.d日付関係.当日(False))
            .My日付表示パネル1._My日付 = fc.d日付関係.当日(False)

        End With
        Dim IsReflashData As Boolean
        Dim IsReflashData2 As Boolean
        IsReflashData = mAdo.isNullDate(mOldTime)
        IsReflashData2 = mAdo.isNullDate(mOldTime_Data)


        If IsReflashData = False Then
            Dim ss As Long
            ss = DateDiff(DateInterval.Second, mOldTime, fc.d日付関係.当日(False))
            If ss >= 60 Or Not "00" <> Mid(s, Len(s) - 1, 2) Then
                IsReflashData = True

                ss = DateDiff(DateInterval.Second, mOldTime_Data, fc.d日付関係.当日(False))
                If ss >= 900 Then
                    IsReflashData2 = True
                End If
            End If
        End If

        ' Reloading happens only through Disp期限, when the deadline date it computes changes.
        Disp期限(False)
    End Sub

    ''' <summary>
    ''' The deadline is today once the current HH:mm is later than the night-shift end time,
    ''' otherwise yesterday; with an end of 09:00, the label shows yesterday at 08:30 and at exactly
    ''' 09:00, and today from 09:01.
    ''' </summary>
    Private Sub Disp期限(Is初回 As Boolean)
        Dim ss As String = ""

        If DateJp.CDate(mCashManager.m初期値情報.夜勤_終了時刻.ToString("HH:mm")) < DateJp.CDate(Now().ToString("HH:mm")) Then

            ss = fc.d日付関係.和暦YMD(Now(), False) & 期限_str
        Else

            ss = fc.d日付関係.和暦YMD(Now.AddDays(-1), False) & 期限_str
        End If
        ' The label changes once a day, when the clock passes the shift end; for example it stays
        ' on the same date from 09:01 through 09:00 the next morning, and the list reloads to page
        ' 1 only at that change.
        If クライアントForm.lbl期限.Text <> ss Then
            クライアントForm.lbl期限.Text = ss
            ' True comes only from the constructor, so no data is loaded before the form has
            ' started.
            If Is初回 = False Then
                LoadData()
                m現在表示ページ = 1
                Setページ遷移ボタン表示()
                Data2Screen()

            End If

        End If

    End Sub

    Private Sub クライアント_FormClosed(sender As Object, e As FormClosedEventArgs)

    End Sub

    ''' <summary>
    ''' Called after the condition dialog's search or cancel to bring the main frame back into view.
    ''' </summary>
    Private Sub ShowクライアントForm()
        With Run.メインフレームForm
            .Visible = False
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Also called after an edit dialog returns OK, so it reloads and redraws but keeps m現在表示ページ;
    ''' the timer is started here, not in the constructor.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        'フォームの起動後に行いたい動作を記入する。

        InvokeEnabledControls(Nothing, True)

        LoadData()
        Setページ遷移ボタン表示()
        Data2Screen()

        クライアントForm.myTimer.Interval = 1000
        クライアントForm.myTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' Builds a fresh list from the current conditions instead of reusing the displayed one, so
    ''' printing is not limited to the current page.
    ''' </summary>
    Private Sub Click_印刷ボタン(sender As Object, e As EventArgs)
        With クライアントForm
            Load検索条件()

            List印刷用Imp申し送り = CreateListImpレポート()

            印刷用申し送りリスト_経過記録印刷対象外は除外(List印刷用Imp申し送り)

            If List印刷用Imp申し送り.Count = 0 Then
                MessageBox.Show("印刷対象のデータが存在しません。")
                Exit Sub
            End If

            ' Only the constructor of c印刷_日常業務_レポート is called here, with the owner form, the
            ' filtered list and the current condition set.
            Dim m As New c印刷_日常業務_レポート(クライアントForm, List印刷用Imp申し送り, kensaku_subform.get検索条件セット)

        End With
    End Sub
    Private Sub 印刷用申し送りリスト_経過記録印刷対象外は除外(ByVal argTargetList As List(Of Iデータ_レポート))
        '経過記録有りで、印刷オプションが１以外の者を除く
        For i As Integer = argTargetList.Count - 1 To 0 Step -1
            ' Walks from the end so RemoveAt never shifts an item that has not been checked yet;
            ' only progress records are tested, and other record types always stay.
            If TypeOf argTargetList(i) Is cデータ_ケア記録用_経過記録 Then
                If CType(argTargetList(i), cデータ_ケア記録用_経過記録).印刷オプション <> "1" Then
                    argTargetList.RemoveAt(i)
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' 設定ボタンクリック時にダイアログを開く
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Click_設定(sender As Object, e As EventArgs)
        ' The dialog is modal; the settings it saves are read again at the next PDF issue.
        Dim mDlg As New dレポート_出力_設定画面()
        mDlg.ShowDialog()

    End Sub

    Private Sub Click_発行(sender As Object, e As EventArgs)

        ' Same list building and filtering as the print button, so both outputs contain the same
        ' records.
        Load検索条件()

        List印刷用Imp申し送り = CreateListImpレポート()

        印刷用申し送りリスト_経過記録印刷対象外は除外(List印刷用Imp申し送り)

        If List印刷用Imp申し送り.Count = 0 Then
            MessageBox.Show("印刷対象のデータが存在しません。")
            Exit Sub
        End If

        '設定画面で設定された内容を取得する。
        'レポートファイル名を取得
        Dim IniSaveFileName As String = mCashManager.m初期値情報.日常業務_レポート_ファイル名
        ' Converts the stored integer into the date-format enum used when the file name is built.
        Dim tfn As cファイル名_共通.en_日付形式 = cファイル名_共通.IntTo_en_日付形式(mCashManager.m初期値情報.日常業務_レポート_ファイル名_日付形式)
        'レポートフォルダを取得
        Dim IniFolderName As String = PropIni.日常業務_レポート_保存フォルダ
        'ファイル名、フォルダ名どちらかが取得できない場合は処理を中止
        If IniSaveFileName = "" OrElse IniFolderName = "" Then
            ' Both the base file name and the folder are required; either one empty stops the
            ' issue before any report is built.
            MsgBox("保存先が未設定の為、発行を行うことができません。" & vbCrLf & vbCrLf & "「設定」ボタンから設定することができます。")
            Exit Sub
        End If

        Dim m_Rsult1 As String = "レポートをPDFにて発行します。よろしいですか？"

        ' Nothing is built or written unless the user answers Yes.
        If MsgBox(m_Rsult1, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim myFlag As Boolean = False

            Try
                ' 印刷プレビュー画面をセットする
                Dim m_ActiveReportsviewer As New c印刷プレビューActiveReports(FcReports.AR_en.印刷_方向.A4縦, IniSaveFileName, fcReport印刷.Get印刷設定(), False, False)

                ' Report arguments: title, login user, current time, own office name, the filtered
                ' list, the condition set, and the header texts.
                Dim wrpt As rptレポート一覧 = New rptレポート一覧(
                    "レポート",
                    PropRes.LoginUserName,
                    Now(),
                    Get自社事業所名称(),
                    "レポート",
                    List印刷用Imp申し送り,
                    kensaku_subform.get検索条件セット, "レポート", "記録日時")

                ' File name is the configured base name plus the current time in the chosen date
                ' format.
                Dim FileName As String = cファイル名_共通.Createファイル名_日付形式_時間付(IniSaveFileName, Now(), tfn, "")

                ' Top and left get a base margin plus the offset in tenths of an inch; bottom and
                ' right lose the same offset, clamped at 0, so the printed area shifts instead of
                ' shrinking. Portrait with a top offset of 3: Top 0.17 + 0.3 = 0.47, Bottom 0.2 -
                ' 0.3 = -0.1, clamped to 0.
                If wrpt.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape Then
                    With wrpt
                        .PageSettings.Margins.Top = 0.45F + PDF出力用_余白設定toインチ(m_ActiveReportsviewer.m印刷関連_定義.印刷_A4よこ_上位置)
                        .PageSettings.Margins.Left = 0.36F + PDF出力用_余白設定toインチ(m_ActiveReportsviewer.m印刷関連_定義.印刷_A4よこ_左位置)
                        .PageSettings.Margins.Bottom = PDF出力用_マイナスto0(0.70000005F - PDF出力用_余白設定toインチ(m_ActiveReportsviewer.m印刷関連_定義.印刷_A4よこ_上位置))
                        .PageSettings.Margins.Right = PDF出力用_マイナスto0(0.47F - PDF出力用_余白設定toインチ(m_ActiveReportsviewer.m印刷関連_定義.印刷_A4よこ_左位置))
                    End With
                Else
                    With wrpt
                        .PageSettings.Margins.Top = 0.17F + PDF出力用_余白設定toインチ(m_ActiveReportsviewer.m印刷関連_定義.印刷_A4たて_上位置)
                        .PageSettings.Margins.Left = 0.76F + PDF出力用_余白設定toインチ(m_ActiveReportsviewer.m印刷関連_定義.印刷_A4たて_左位置)
                        .PageSettings.Margins.Bottom = PDF出力用_マイナスto0(0.2F - PDF出力用_余白設定toインチ(m_ActiveReportsviewer.m印刷関連_定義.印刷_A4たて_上位置))
                        .PageSettings.Margins.Right = PDF出力用_マイナスto0(0.4F - PDF出力用_余白設定toインチ(m_ActiveReportsviewer.m印刷関連_定義.印刷_A4たて_左位置))
                    End With
                End If

                ' The PDF routine reports success through its return value; only True marks the
                ' issue as done.
                If c印刷関連.PDF出力_呼び出し(wrpt, FileName, IniFolderName, False) Then
                    myFlag = True
                End If


            Catch ex As Exception
                ' Any exception is logged and counted as a failure; the Finally block shows
                ' exactly one result message either way.
                PropLog.ErrCatchMsg = "データ保存時エラー：" & ex.Message & vbCr & vbCr & ex.StackTrace
                myFlag = False
            Finally
                If myFlag Then
                    MsgBox("発行処理が完了しました。")
                Else
                    MsgBox("発行処理に失敗しました。")
                End If
            End Try


        End If


    End Sub

#Region "PDF用　余白設定"
    ''' <summary>
    ''' 余白設定値で０より小さくならないよう対応
    ''' </summary>
    ''' <param name="設定値"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function PDF出力用_マイナスto0(ByVal 設定値 As Single) As Single
        ' Values of zero or below become 0, so a large offset cannot make a margin negative: -0.1
        ' gives 0 and 0.25 stays 0.25.
        If 設定値 > 0 Then
            Return 設定値
        Else
            Return 0
        End If
    End Function


    ''' <summary>
    ''' 余白設定用　設定値　数字をインチに変換する。
    ''' </summary>
    ''' <param name="設定値"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function PDF出力用_余白設定toインチ(ByVal 設定値 As Integer) As Single
        ' The setting counts tenths of an inch: 5 gives 0.5.
        Return 設定値 / 10
    End Function

#End Region

    ''' <summary>
    ''' Builds a regex in which each character becomes a character class matching its narrow, wide,
    ''' hiragana, katakana, half-width and upper or lower case forms, so a keyword matches text
    ''' written in any of them; for "a" the class holds a, ａ, A and Ａ.
    ''' </summary>
    Private Function Make正規表現_RichText_検索文字列(ByVal mojiStr As String) As String
        Dim rez As String = ""
        Dim n As Integer
        Dim Onemoji As String
        For n = 1 To Len(mojiStr)
            Onemoji = StrConv(Mid(mojiStr, n, 1), VbStrConv.Narrow)
            ' Regex metacharacters are escaped and paired with their wide form, so "." becomes
            ' [\.．]; the backslash is paired with ￥ and the apostrophe with ’.
            If 0 < InStr("[]<>()\?!*+-=/#^$,|:.'", Onemoji) Then
                rez &= "[\" & Onemoji &
                    IIf("\" = Onemoji, "￥", IIf("'" = Onemoji, "’", StrConv(Onemoji, VbStrConv.Wide))) & "]"


            Else
                rez &= "[" & Onemoji & StrConv(Onemoji, VbStrConv.Wide) & StrConv(StrConv(Onemoji, VbStrConv.Wide),
                    VbStrConv.Hiragana) &
                    StrConv(StrConv(Onemoji, VbStrConv.Wide), VbStrConv.Katakana) &
                    StrConv(StrConv(Onemoji, VbStrConv.Katakana), VbStrConv.Narrow) & LCase(Onemoji) & StrConv(LCase(Onemoji),
                    VbStrConv.Wide) &
                    UCase(Onemoji) & StrConv(UCase(Onemoji), VbStrConv.Wide) & "]"
            End If

        Next
        Return rez
    End Function
    ''' <summary>
    ''' Builds a LIKE pattern wrapped in % for a contains-match; LIKE special characters are
    ''' bracketed so they match literally, so "50%" becomes "%50[%]%". A comma is written as &amp;C_
    ''' and a single quote as &amp;Q_, so neither raw character reaches the SQL literal.
    ''' </summary>
    Public Shared Function Make正規表現_SQLServer_Like句_検索文字列(ByVal mojiStr As String) As String
        Dim rez As String = ""
        Dim n As Integer
        Dim Onemoji As String
        For n = 1 To Len(mojiStr)
            Onemoji = Mid(mojiStr, n, 1)
            If 0 < InStr("%[<>()\?!*+-=/#^$,|:.'_", Onemoji) Then
                If Onemoji = "," Then
                    rez &= "&C_"
                Else
                    If Onemoji = "'" Then
                        rez &= "&Q_"
                    Else
                        Debug.Assert("'" <> Onemoji)
                        rez &= "[" & IIf("'" = Onemoji, "''", Onemoji) & "]"
                    End If
                End If


            Else
                rez &= Onemoji
            End If

        Next
        Return "%" & rez & "%"
    End Function
    ''' <summary>
    ''' Joins one LIKE test per non-empty keyword with Or, in parentheses and led by And when
    ''' isAnd追加 is True; field 内容 with keywords A and B gives " And ([内容] Like '%A%' Or [内容] Like
    ''' '%B%') ", and an empty list gives "".
    ''' </summary>
    Private Function make検索キーワードSQL(ByVal iフィールド名 As String,
                                           ByVal i検索キーワードList_入力 As List(Of String),
                                           Optional ByVal isAnd追加 As Boolean = True) As String
        Dim rez As String = ""
        ' The outer loop runs over a one-element array, so it executes exactly once with the input
        ' list.
        For Each i検索キーワードList As List(Of String) In {i検索キーワードList_入力}
            For Each s検索キーワード As String In i検索キーワードList
                If "" <> s検索キーワード Then
                    If "" <> rez Then
                        rez &= " Or "
                    End If
                    rez &= "[" & iフィールド名 & "] Like '" & Make正規表現_SQLServer_Like句_検索文字列(s検索キーワード) & "'"
                End If

            Next
        Next
        If "" <> rez Then

            rez = IIf(isAnd追加, " And", "") & " (" & rez & ") "
        End If
        Return rez
    End Function
    Private Sub make検索キーワードSQL_必須(ByVal iフィールド名 As String,
                                           ByRef SQLString As StringBuilder)
        ' Requires the field to be neither empty nor NULL; Loadレポート adds it when the table's
        ' category selection is "1".
        SQLString.Append(String.Format(" AND [{0}] <> '' AND [{0}] IS NOT NULL ", iフィールド名))

    End Sub


    Private Sub makeSQL検索キーワード(ByVal FieldName内容 As String,
                                      ByRef SQLString As StringBuilder)
        ' Keywords that are only spaces leave the list empty, and make検索キーワードSQL then adds
        ' nothing.
        If m検索キーワード <> "" Then
            SQLString.Append(make検索キーワードSQL(FieldName内容, m検索_キーワードリスト))
        End If
    End Sub

    Private Sub makeSQL検索報告者(ByVal FieldName報告者 As String, ByVal Str報告者 As String, ByVal List職種 As List(Of String), ByRef SQLString As StringBuilder)

        ' Appends the reporter or job-type condition built by Set報告者検索SQL for the table's reporter
        ' field.
        SQLString.Append(Set報告者検索SQL(Str報告者, FieldName報告者, List職種))
    End Sub

    ''' <summary>
    ''' The WHERE text starts with 0 = 0 so every appended fragment can begin with And; the date
    ''' field must lie between StartDate and EndDate inclusive.
    ''' </summary>
    Private Function execSQLmakeDataList(Of T As {cデータ_基本, New})(ByVal TableName As String, ByVal SQLString As String, ByVal FieldName記録日時 As String) As List(Of T)
        Dim iList As New List(Of T)(cデータ_基本.MakeリストOf基本データ(Of T)(
            TableName,
            String.Format(" 0 = 0 {0} AND [{1}]  >= '{2}' AND [{1}]  <= '{3}' ", SQLString, FieldName記録日時, StartDate, EndDate), "", ""))
        Return iList
    End Function

    ''' <summary>
    ''' Keeps records whose deadline is on or after the same day Disp期限 shows, so the list agrees
    ''' with the label: today after the shift end, otherwise yesterday.
    ''' </summary>
    Private Sub makeSQL掲載期限(ByVal FieldName内容 As String, ByRef SQLString As StringBuilder)
        SQLString.Append(" AND ")
        SQLString.Append(FieldName内容)
        SQLString.Append(" >= ")
        If DateJp.CDate(mCashManager.m初期値情報.夜勤_終了時刻.ToString("HH:mm")) < DateJp.CDate(Now().ToString("HH:mm")) Then
            SQLString.Append(String.Format("'{0}'", Now().ToString("yyyy/MM/dd")))
        Else
            SQLString.Append(String.Format("'{0}'", Now.AddDays(-1).ToString("yyyy/MM/dd")))
        End If
    End Sub

    ''' <summary>
    ''' ORs the selected periods; 3日間 and 1カ月 together give " AND (  期間_選択項目 = 0  OR  期間_選択項目 = 2  )
    ''' ".
    ''' </summary>
    Private Sub makeSQL掲載期間(ByRef SQLString As StringBuilder)
        SQLString.Append(" AND ( ")
        If m掲載期間_3日間 Then
            SQLString.Append(" 期間_選択項目 = 0 ")
        End If
        If m掲載期間_1週間 Then
            If m掲載期間_3日間 Then
                SQLString.Append(" OR ")
            End If
            SQLString.Append(" 期間_選択項目 = 1 ")
        End If
        If m掲載期間_1カ月 Then
            If m掲載期間_3日間 OrElse m掲載期間_1週間 Then
                SQLString.Append(" OR ")
            End If
            SQLString.Append(" 期間_選択項目 = 2 ")
        End If

        SQLString.Append(" ) ")
    End Sub

    ''' <summary>
    ''' The resident condition is added only when a floor, building or remarks condition is set;
    ''' with none of them, records of all residents pass this step.
    ''' </summary>
    Private Sub makeSQLFK利用者(ByVal FieldName内容 As String,
                                ByRef SQLString As StringBuilder)
        If 施設_階 <> "" OrElse 施設_棟 <> "" Then

        Else
            If 施設_備考 = "" Then
                Exit Sub
            End If

        End If
        SQLString.Append(入所者一覧.Text(FieldName内容, True, False))
    End Sub


    Private Sub Load経過記録(Of T As {cデータ_基本, New})(ByVal argListImp As List(Of Iデータ_レポート),
                                                                             ByVal BunruiString As String,
                                                                             ByVal FieldName内容 As String,
                                                                             ByVal FieldName報告者 As String,
                                                                             ByVal FieldName掲載期限 As String,
                                                                             ByVal FieldName記録日時 As String,
                                                                             ByVal FieldNameFK利用者 As String,
                                                                             ByVal TableName As String,
                                                                             ByVal Str分類 As String,
                                                                             ByVal Str報告者 As String,
                                                                             ByVal List職種 As List(Of String),
                                                                             ByVal 表示有無 As Boolean,
                                                                             ByVal 経過記録分類リスト As cレポート_データ_検索条件.経過記録条件(),
                                                                             ByVal 経過記録場所リスト As cレポート_データ_検索条件.経過記録条件())
        ' Progress records are skipped when their display flag is off, and outside 生活介護 mode also
        ' when no staff code matched the job type.
        If 表示有無 = False Then
            Exit Sub
        End If

        If fc.Is生活介護版 = False And List職種.Count = 0 Then
            Exit Sub
        End If
        Dim SQLString As New StringBuilder
        Dim strbunrui As String = ""
        Dim strbasyo As String = ""
        Dim sb As cレポート_データ_検索条件.経過記録条件
        ' A category list, when present, wins over the single category name; each non-empty name
        ' becomes an OR term with quotes doubled, e.g. "And ( [分類] = 'A' Or [分類] = 'B')".
        If 経過記録分類リスト IsNot Nothing Then
            For Each sb In 経過記録分類リスト
                If sb.名称 <> "" Then
                    If strbunrui = "" Then
                        strbunrui = String.Format(" [分類] = '{0}'", Replace(sb.名称, "'", "''"))
                    Else
                        strbunrui &= String.Format(" Or [分類] = '{0}'", Replace(sb.名称, "'", "''"))
                    End If
                End If

            Next
            If strbunrui <> "" Then
                SQLString.Append(String.Format("And ({0})", strbunrui))

            End If
        ElseIf Str分類 <> "" Then
            ' The "progress records only" name means every category, so no category condition is
            ' added.
            If m分類_経過記録_名称 <> Str分類 Then
                SQLString.Append(String.Format("And [分類] = '{0}'", Replace(Str分類, "'", "''")))
            End If

        End If
        ' Place names are ORed the same way and combined with the category condition by And.
        If 経過記録場所リスト IsNot Nothing Then
            For Each sb In 経過記録場所リスト
                If sb.名称 <> "" Then
                    If strbasyo = "" Then
                        strbasyo = String.Format(" [場所] = '{0}'", Replace(sb.名称, "'", "''"))
                    Else
                        strbasyo &= String.Format(" Or [場所] = '{0}'", Replace(sb.名称, "'", "''"))
                    End If
                End If

            Next
            If strbasyo <> "" Then
                SQLString.Append(String.Format("And ({0})", strbasyo))

            End If

        End If

        ' Common filters follow in fixed order: keyword, reporter, deadline, period, resident.
        makeSQL検索キーワード(FieldName内容, SQLString)
        makeSQL検索報告者(FieldName報告者, Str報告者, List職種, SQLString)
        makeSQL掲載期限(FieldName掲載期限, SQLString)
        makeSQL掲載期間(SQLString)
        makeSQLFK利用者(FieldNameFK利用者, SQLString)
        Dim w As Iデータ_レポート
        ' Results are appended to the caller's list, so all tables accumulate into one list.
        For Each w In execSQLmakeDataList(Of T)(TableName, SQLString.ToString, FieldName記録日時)
            argListImp.Add(w)
        Next
    End Sub
    Private Sub Loadレポート(Of T As {cデータ_基本, New})(
                                                                    ByVal argListImp As List(Of Iデータ_レポート),
                                                                    ByVal BunruiString As String,
                                                                    ByVal FieldName内容 As String,
                                                                    ByVal FieldName報告者 As String,
                                                                    ByVal FieldName掲載期限 As String,
                                                                    ByVal FieldName記録日時 As String,
                                                                     ByVal FieldNameFK利用者 As String,
                                                                     ByVal TableName As String,
                                                                     ByVal Str分類() As String,
                                                                    ByVal Str報告者 As String,
                                                                    ByVal List職種 As List(Of String))
        ' Str分類 is {name, selection} from get個別分類; selection "2", which is also returned when the
        ' category is missing, skips this table.
        If Str分類(1) = "2" Then
            Exit Sub
        End If


        If fc.Is生活介護版 = False And List職種.Count = 0 Then
            Exit Sub
        End If
        If m分類_経過記録_名称 <> Str分類(0) Then
            Dim SQLString As New StringBuilder
            makeSQL検索キーワード(FieldName内容, SQLString)
            ' Selection "1" additionally requires the content field to be non-empty.
            If Str分類(1) = "1" Then
                make検索キーワードSQL_必須(FieldName内容, SQLString)
            End If
            makeSQL検索報告者(FieldName報告者, Str報告者, List職種, SQLString)
            makeSQL掲載期限(FieldName掲載期限, SQLString)
            makeSQL掲載期間(SQLString)
            makeSQLFK利用者(FieldNameFK利用者, SQLString)

            ' The first element is either empty or this table's own category name, so the table
            ' loads in both cases.
            If Str分類(0) = "" Or Str分類(0) = BunruiString Then

                Dim w As Iデータ_レポート

                For Each w In execSQLmakeDataList(Of T)(TableName, SQLString.ToString, FieldName記録日時)
                    argListImp.Add(w)
                Next
            End If
        End If

    End Sub
    ''' <summary>
    ''' Does not reset the page number; callers that need page 1 set it themselves.
    ''' </summary>
    Private Sub LoadData()
        '検索条件セット 色々    
        クライアントForm.Cursor = Cursors.WaitCursor

        Load検索条件()
        ListImpレポート = CreateListImpレポート()

        Adjustページボタン()

        クライアントForm.Cursor = Cursors.Arrow


    End Sub
    Private Sub Load検索条件()
        ' Every condition field is reset first so values from the previous search never leak into
        ' this one.
        clearCondition()

        With kensaku_subform.get検索条件セット
            検索条件 = kensaku_subform.get検索条件セット
            ' With a period, a missing start becomes the fixed earliest date in the code and a
            ' missing end becomes 23:59 of the start day; without one, the range runs from 50
            ' years back to 23:59 today.
            If .期間指定有 Then
                StartDate = .開始日
                EndDate = DateJp.CDate(fc.d日付関係.西暦YMD(.終了日) & " 23:59")
                If mAdo.isNullDate(.開始日) Then StartDate = DateJp.CDate("2000/1/1")
                If mAdo.isNullDate(.終了日) Then EndDate = DateJp.CDate(fc.d日付関係.西暦YMD(.開始日) & " 23:59")
            Else
                StartDate = fc.d日付関係.翌年または前年(fc.d日付関係.当日(False), -50)
                EndDate = DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False)) & " 23:59")
            End If

            ' Floor text is "building floor" separated by a space, e.g. "A 2" gives building A and
            ' floor 2; text without a space leaves both empty from clearCondition.
            Dim フロア() As String = Split(検索条件.フロア, " ")
            If フロア.Length > 1 Then
                施設_棟 = フロア(0)
                施設_階 = フロア(1)
            End If
            施設_備考 = .備考
            ' The reporter code is taken only when present; otherwise the cleared empty value
            ' stays.
            If .報告者番号 IsNot Nothing Then _pStr報告者番号 = .報告者番号
            m掲載期間_3日間 = .掲載期間_3日間
            m掲載期間_1週間 = .掲載期間_1週間
            m掲載期間_1カ月 = .掲載期間_1カ月

            m検索キーワード = .キーワード
            Dim キーワードList As New List(Of String)(Split(Replace(.キーワード, "　", " "), " "))
            m検索_キーワードリスト = New List(Of String)
            For Each キーワード As String In キーワードList
                If "" <> キーワード Then m検索_キーワードリスト.Add(キーワード)
            Next

            ' All staff records are read so the selected job type can be turned into staff codes.
            Dim ado As cAdo = fc.AdoObj_Seq
            ado.GetRs("SELECT * FROM M_登録情報_職員")
            Dim List職員 As List(Of cデータ_ログイン) = New List(Of cデータ_ログイン)
            Do While Not ado.EOF
                Dim w As New cデータ_ログイン
                w.LoadData_Ado(ado)
                List職員.Add(w)
                ado.MoveNext()
            Loop

            '対象
            m検索_職種 = ""

            List職種 = New List(Of String)
            If .職種 IsNot Nothing Then

                For Each CtrlInf As cレポート_データ_検索条件.コントロール情報 In .職種
                    ' For each named entry with selection 0, staff whose job text contains the
                    ' name are added; when nothing has matched, a tab-character code is added so
                    ' the list is not empty and the reporter filter compares against that value
                    ' instead of loading being skipped.
                    If CtrlInf.名称 <> "" And CtrlInf.選択 = 0 Then

                        m検索_職種 = CtrlInf.名称
                        For Each work As cデータ_ログイン In List職員
                            If 0 < InStr(work.職種(False), m検索_職種) Then List職種.Add(work.SyokuinCode)
                        Next
                        If 0 = List職種.Count Then List職種.Add("" & Chr(9))
                    End If
                Next

            End If

            _p経過記録分類 = .経過記録分類
            _p経過記録表示有無 = .経過記録表示
            _p経過記録分類リスト = .経過記録分類リスト
            _p経過記録場所リスト = .経過記録場所リスト

            _pStr分類リスト = .分類
            ' Must run last, because it reads the building, floor and remarks set above.
            getRiyoshaString()
        End With

    End Sub
    ''' <summary>
    ''' Resets every condition that Load検索条件 fills; the keyword fields are not touched here but are
    ''' overwritten on every load.
    ''' </summary>
    Private Sub clearCondition()
        isResidentExits = False
        StartDate = Nothing
        EndDate = Nothing
        _pStr分類リスト = Nothing
        _pStr報告者番号 = ""
        _p経過記録分類 = ""
        _p経過記録表示有無 = False
        _p経過記録分類リスト = Nothing
        _p経過記録場所リスト = Nothing

        m掲載期間_3日間 = False
        m掲載期間_1週間 = False
        m掲載期間_1カ月 = False

        List職種 = New List(Of String)

        施設_棟 = ""
        施設_階 = ""
        施設_備考 = ""
    End Sub


    ''' <summary>
    ''' Rebuilds the resident key list from rooms matching the remarks and building, then from
    ''' reservations active today in those rooms, and records whether any were found.
    ''' </summary>
    Private Sub getRiyoshaString()
        入所者一覧 = New cSqlString
        Dim TeikeiDate As Date = Now()
        Dim nowdate As String = Now().ToString("yyyy-MM-dd")

        Dim DataList As List(Of cデータ_NewType_登録_部屋情報)
        With New System.Text.StringBuilder()
            ' Remarks and building are ANDed, each with quotes doubled; when both are empty the
            ' room query gets an empty condition.
            If 施設_備考 <> "" Then
                .Append(String.Format("[備考] = '{0}' ", Replace(施設_備考, "'", "''")))
            End If
            If 施設_備考 <> "" And 施設_棟 <> "" Then
                .Append(" AND ")
            End If
            If 施設_棟 <> "" Then
                .Append(String.Format("[棟名] = '{0}' ", Replace(施設_棟, "'", "''")))
            End If
            DataList = cデータ_基本.MakeリストOf基本データ(Of cデータ_NewType_登録_部屋情報)(
                "M_登録情報_部屋", .ToString, "", ""
                )

        End With
        For Each w In DataList
            ' Floor filter: a room is kept only when the second character of its code equals the
            ' first character of the floor text, so floor "3" keeps a room coded "A301".
            If 施設_階 <> "" Then
                If w.コード.Length > 1 Then
                    If w.コード.Substring(1, 1) <> 施設_階.Substring(0, 1) Then
                        Continue For
                    End If
                End If
            End If
            ' Reservations covering today whose room code is this room's code followed by exactly
            ' two more characters, e.g. room A301 matches A30101.
            Dim dataList2 = cデータ_基本.MakeリストOf基本データ(Of cデータ_予約情報)(
                "T_施設利用管理_部屋予約", String.Format(
            "[開始日] <= '{0}' AND [終了日] >= '{1}' AND  [FK_部屋コード] LIKE '{2}__' ",
            nowdate, nowdate, w.コード), "", ""
            )
            ' Each reserving resident's key is added quoted and comma-separated, so a resident in
            ' several matching rooms can be added more than once.
            For Each w2 In dataList2
                入所者一覧.Add(w2.FK_利用者, "'", ",", "")
                isResidentExits = True
            Next
        Next
    End Sub

    ''' <summary>
    ''' Loads progress records and then the meal, vital, excretion and bathing tables, each with its
    ''' own content, reporter, deadline, date and resident field names; the local list shadows the
    ''' field, so print calls get a separate list.
    ''' </summary>
    Private Function CreateListImpレポート() As List(Of Iデータ_レポート)
        Dim ListImpレポート As New List(Of Iデータ_レポート)
        Dim SortField As en.ソート順
        If isResidentExits Then

            Load経過記録(Of cデータ_ケア記録用_経過記録)(
                ListImpレポート, m分類_経過記録_名称, "支援経過内容", "報告者", "掲載期限日", "年月日", "FK_利用者",
                mAdo.TBL_KAIGOSHIENKEIKA, _p経過記録分類, _pStr報告者番号, List職種, _p経過記録表示有無, _p経過記録分類リスト, _p経過記録場所リスト)

            Loadレポート(Of cデータ_ケア記録用_食事摂取記録)(
                ListImpレポート, m分類_食事水分_名称, "メモ", "職員コード", "掲載期限日", "対象年月日", "FK_利用者",
                "T_日常業務_食事摂取記録", get個別分類(m分類_食事水分_名称), _pStr報告者番号, List職種)
            Loadレポート(Of cデータ_ケア記録用_バイタル記録)(
                ListImpレポート, m分類_バイタル_名称, "コメント", "職員コード", "掲載期限日", "記録日時", "FK_利用者",
                "T_日常業務_バイタル", get個別分類(m分類_バイタル_名称), _pStr報告者番号, List職種)
            Loadレポート(Of cデータ_ケア記録用_排泄記録)(
                ListImpレポート, m分類_排泄記録_名称, "コメント", "記録者", "掲載期限日", "記録日時", "FK_利用者",
                "T_日常業務_排泄記録", get個別分類(m分類_排泄記録_名称), _pStr報告者番号, List職種)
            Loadレポート(Of cデータ_ケア記録用_入浴記録)(
                ListImpレポート, m分類_入浴記録_名称, "メモ", "職員コード", "掲載期限日", "対象年月日", "FK_利用者",
                "T_日常業務_入浴記録", get個別分類(m分類_入浴記録_名称), _pStr報告者番号, List職種)
            ' Data2Screen starts a new group row whenever the resident key differs from the
            ' previous item, so the order produced here decides how many group rows appear.
            ListImpレポート.Sort(New cCashComparer(Of Iデータ_レポート)(SortField))

        End If

        Return ListImpレポート
    End Function

    ''' <summary>
    ''' Expects _pStr分類リスト to be set by Load検索条件; returns the table's name and selection as text, or
    ''' {"", "2"} when the category is missing, which Loadレポート treats as skip.
    ''' </summary>
    Private Function get個別分類(bunrui As String) As String()
        For Each w In _pStr分類リスト
            If w.名称 = bunrui Then
                Return {w.名称, w.選択.ToString}
            End If
        Next
        Return {"", "2"}
    End Function


    Private Sub Adjustページボタン()

        ' Page count rounds up: 0 records give 0 pages, 30 give 1 and 31 give 2.
        mページボタン数 = Math.Ceiling(ListImpレポート.Count / m表示行数)
        mページ内相対位置 = -1
        If "" = m選択行_更新キー Then
            Exit Sub
        End If

    End Sub


    Private Function Set報告者検索SQL(ByVal i検索対象 As String, ByVal i検索レコード As String, ByVal iList職種 As List(Of String)) As String
        Dim strBuilder As String = ""
        Dim str職種And As String = ""


        ' A named reporter wins and the job codes are ignored; without one, a single code gives
        ' one equality and several give an OR group such as " And ([報告者] = '01' Or [報告者] = '02')".
        ' No reporter and no codes give an empty string.
        If i検索対象 = "" And iList職種.Count = 1 Then
            strBuilder &= String.Format("And [{0}] = '{1}'", i検索レコード, Replace(iList職種(0), "'", "''"))
        Else
            If i検索対象 <> "" Then
                strBuilder &= String.Format("And [{0}] = '{1}'", i検索レコード, Replace(i検索対象, "'", "''"))
            Else
                If i検索対象 = "" And iList職種.Count > 0 Then
                    For i = 0 To iList職種.Count - 1
                        If i = 0 Then
                            strBuilder &= String.Format(" And ([{0}] = '{1}'", i検索レコード, Replace(iList職種(i), "'", "''"))
                        Else
                            strBuilder &= String.Format(" Or [{0}] = '{1}'", i検索レコード, Replace(iList職種(i), "'", "''"))
                        End If

                    Next
                    strBuilder &= ")"
                End If
            End If
        End If

        Return strBuilder
    End Function

    Private Sub Data2Screen()
        With クライアントForm
            ' The grid is emptied and its height reset before the zero-result check, so an empty
            ' search leaves an empty grid and a count of 0.
            displayList = New List(Of Iデータ_レポート)
            ' The row template must be set before binding so every bound row is a レポート_GroupRow;
            ' the casts below depend on it.
            .dgv申し送り.RowTemplate = New レポート_GroupRow
            .dgv申し送り.DataSource = displayList
            .dgv申し送り.Height = 0
            .lbl表示件数.Text = "全 0 件"
            If ListImpレポート.Count = 0 Then

                .LinkLbl前へ.Enabled = False
                .LinkLbl最初へ.Enabled = False
                .LinkLbl最後へ.Enabled = False
                .LinkLbl次へ.Enabled = False
                ' With no results the 利用者名 header is shown plain and unsortable; otherwise it is
                ' underlined in link colour with programmatic sorting.
                .dgv申し送り.Columns(GetString利用者名).HeaderCell.Style.Font =
                    New Font(HeaderFontName, HeaderFontSize, FontStyle.Regular)
                .dgv申し送り.Columns(GetString利用者名).HeaderCell.Style.ForeColor = Color.Black
                .dgv申し送り.Columns(GetString利用者名).SortMode = DataGridViewColumnSortMode.NotSortable

                MsgBox("検索結果は0件でした。")
                Exit Sub
            End If

            .dgv申し送り.Columns(GetString利用者名).HeaderCell.Style.Font =
                New Font(HeaderFontName, HeaderFontSize, FontStyle.Underline)
            .dgv申し送り.Columns(GetString利用者名).HeaderCell.Style.ForeColor = LinkColor
            .dgv申し送り.Columns(GetString利用者名).SortMode = DataGridViewColumnSortMode.Programmatic

            Dim nRowCount As Integer = 0

            ' Slice bounds for the page: page 2 of 45 records uses indices 30 to 44.
            Dim RecCount As Integer = Math.Min(m現在表示ページ * m表示行数, ListImpレポート.Count)

            Dim StartIndex As Integer = (m現在表示ページ - 1) * m表示行数

            displayList = New List(Of Iデータ_レポート)
            For i As Integer = StartIndex To RecCount - 1
                ' A group item goes before the first record on the page and before each record
                ' whose resident key differs from the previous one, so every page starts with a
                ' group row even when it continues the previous page's resident.
                If i = StartIndex OrElse ListImpレポート(i).GetString利用者キー <> ListImpレポート(i - 1).GetString利用者キー Then
                    Dim myGroup As New cデータ_利用者グループ(ListImpレポート(i).GetString利用者キー)
                    displayList.Add(myGroup)
                End If
                displayList.Add(ListImpレポート(i))
            Next

            .dgv申し送り.DataSource = displayList


            ' Label counts are 1-based records without group rows: page 2 of 45 reads "31 件 ～ 45 件
            ' ／ 全 45 件".
            Dim FirstRecord As Integer = (m表示行数 * (m現在表示ページ - 1)) + 1
            Dim LastRecord As Integer = (m表示行数 * m現在表示ページ)
            LastRecord = Math.Min(LastRecord, ListImpレポート.Count)

            .lbl表示件数.Text = Format(FirstRecord, "#,##0") & " 件 ～ " & Format(LastRecord, "#,##0") & " 件 ／ 全 " &
                                    Format(ListImpレポート.Count, "#,##0") & " 件"

            Dim load対象日時 = Now()
            ' Called once before the row loop, which looks up resident information for the same
            ' moment load対象日時.
            cデータ_居住利用.CreateCashList_居住利用一覧用リスト(fc.d日付関係.西暦YM_Int(fc.d日付関係.月初(load対象日時)))
            For nRowCount = 0 To .dgv申し送り.Rows.Count - 1
                ' Group rows receive their label text and the IsGroup flag, add their height, and
                ' skip all cell work below.
                If TypeOf displayList(nRowCount) Is cデータ_利用者グループ Then
                    DirectCast((.dgv申し送り.Rows(nRowCount)), レポート_GroupRow).Value = Get利用者情報_グループ(load対象日時, DirectCast(displayList(nRowCount), cデータ_利用者グループ).GetString利用者キー)
                    DirectCast(.dgv申し送り.Rows(nRowCount), レポート_GroupRow).IsGroup = True
                    .dgv申し送り.Height += DirectCast(.dgv申し送り.Rows(nRowCount), レポート_GroupRow).Height
                    Continue For
                End If
                If TypeOf displayList(nRowCount) Is cデータ_ケア記録用_経過記録 Then
                    Dim r As Image = DirectCast(displayList(nRowCount), cデータ_ケア記録用_経過記録).GetImage内容
                    DirectCast(.dgv申し送り(GetImage内容, nRowCount), DataGridViewImageCell).Value = r
                End If
                ' Rows with no content image get a custom text cell in the image column showing
                ' the same text across the text column's width, and the text cell itself is
                ' shifted left by the image width, so the text appears to use both columns.
                If Not TypeOf displayList(nRowCount) Is cデータ_ケア記録用_経過記録 OrElse
                    DirectCast(.dgv申し送り(GetImage内容, nRowCount), DataGridViewImageCell).Value Is Nothing Then

                    DirectCast(.dgv申し送り(GetString内容, nRowCount), MyBackColorCustomCell).SetChangedLocation(True, -1 * .dgv申し送り.Columns(GetImage内容).Width, .dgv申し送り.Columns(GetImage内容).Width)
                    .dgv申し送り(GetImage内容, nRowCount) = New MyBackColorCustomCell
                    .dgv申し送り(GetImage内容, nRowCount).Style = .dgv申し送り(GetString内容, nRowCount).Style
                    .dgv申し送り(GetImage内容, nRowCount).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                    DirectCast(.dgv申し送り(GetImage内容, nRowCount), MyBackColorCustomCell).SetDisplayedValue(.dgv申し送り(GetString内容, nRowCount).Value.ToString, True)
                    DirectCast(.dgv申し送り(GetImage内容, nRowCount), MyBackColorCustomCell).SetChangedLocation(True, 0, .dgv申し送り.Columns(GetString内容).Width)
                End If

                ' Late-bound read of the property named by Getソート列; its value replaces whatever
                ' the job-type cell got from binding.
                Dim DireplayTarget As String = CStr(CallByName(displayList(nRowCount), Getソート列, CallType.Get))
                DirectCast(.dgv申し送り(GetString職種, nRowCount), DataGridViewTextBoxCell).Value = DireplayTarget

                ' Up to nine keywords are coloured, each with its own colour from this array;
                ' matches are marked in the text cell and, when one was substituted, in the
                ' image-column cell too.
                Dim colors() As Color = {Color.Pink, Color.Yellow, Color.LightSkyBlue, Color.RosyBrown, Color.LightGreen, Color.LightSteelBlue, Color.HotPink, Color.Plum, Color.DarkViolet, Color.Gray}
                Dim txtno As Integer

                For txtno = 0 To Math.Min(9, m検索_キーワードリスト.Count) - 1

                    RichTextSetColor(
                        DirectCast(.dgv申し送り(GetString内容, nRowCount), MyBackColorCustomCell).Value.ToString,
                        DirectCast(.dgv申し送り(GetString内容, nRowCount), MyBackColorCustomCell),
                        Make正規表現_RichText_検索文字列(m検索_キーワードリスト(txtno)), colors(txtno))
                    If TypeOf .dgv申し送り(GetImage内容, nRowCount) Is MyBackColorCustomCell AndAlso .dgv申し送り(GetImage内容, nRowCount) IsNot Nothing Then
                        RichTextSetColor(
                            DirectCast(.dgv申し送り(GetString内容, nRowCount), MyBackColorCustomCell).Value.ToString,
                            DirectCast(.dgv申し送り(GetImage内容, nRowCount), MyBackColorCustomCell),
                            Make正規表現_RichText_検索文字列(m検索_キーワードリスト(txtno)), colors(txtno))
                    End If

                Next

                ' After fitting the row to its content, one extra text line of height is added as
                ' padding.
                .dgv申し送り.AutoResizeRow(nRowCount)
                .dgv申し送り.Rows(nRowCount).Height += TextRenderer.MeasureText(" ", .dgv申し送り.DefaultCellStyle.Font).Height
                .dgv申し送り.Height += .dgv申し送り.Rows(nRowCount).Height
            Next

            ' The grid height ends as the sum of all row heights plus the header height, so every
            ' row is laid out without internal scrolling.
            .dgv申し送り.Height += .dgv申し送り.ColumnHeadersHeight
            If mページ内相対位置 >= 0 AndAlso mページ内相対位置 < .dgv申し送り.Rows.Count Then
            End If
        End With


    End Sub

#Region "掲載アイコンdisp時のイメージ選択"

    ''' <summary>
    ''' Values 0, 1 and 2 choose the day, week or month image, in colour or in the report style; any
    ''' other value returns Nothing.
    ''' </summary>
    Public Shared Function Get掲載イメージ(ByVal i As Integer, ByVal isColorful As Boolean) As Image
        Dim rez As Image = Nothing
        If isColorful Then
            If i = 0 Then
                rez = My.Resources.レポート_day_a
            ElseIf i = 1 Then
                rez = My.Resources.レポート_week_a
            ElseIf i = 2 Then
                rez = My.Resources.レポート_month_a
            End If
        Else
            If i = 0 Then
                rez = My.Resources.レポート_帳票_day
            ElseIf i = 1 Then
                rez = My.Resources.レポート_帳票_week
            ElseIf i = 2 Then
                rez = My.Resources.レポート_帳票_month
            End If
        End If
        Return rez
    End Function


    ''' <summary>
    ''' Builds the group row label: name with 様, birth date in era form, age, care level and today's
    ''' room name.
    ''' </summary>
    Public Shared Function Get利用者情報_グループ(_dt As Date, ByVal _利用者キー As String) As String
        Dim w利用者 As cCashRiyosya = mCashManager.Get利用者情報(_利用者キー)

        Dim w利用者_スケジュール情報 = New cデータ_利用者_スケジュール情報(_dt, _dt, 0, False)
        Dim w当日_居室情報 = w利用者_スケジュール情報.Find利用者(_利用者キー, _dt, False, False, True)

        Dim sb As New System.Text.StringBuilder
        sb.Append(w利用者.simei)
        sb.Append(" 様 （")
        sb.Append(fc.d日付関係.和暦YMD(w利用者.birth, False))
        sb.Append(" ")
        sb.Append(fc.d日付関係.年齢(w利用者.birth, Nothing))
        sb.Append("歳） ")

        Dim w保険_当日 As cCashHokensyo = w利用者.GetHokensyoInf(_dt, True, "")
        ' When today's insurance record has no insured number, the record for a far-future date is
        ' used instead.
        If "" = w保険_当日.HihoNo Then
            w保険_当日 = w利用者.GetHokensyoInf(#12/31/2099#, False, "")
        End If
        sb.Append(w保険_当日.Yokaigodo)
        sb.Append("  ")
        sb.Append(w当日_居室情報.部屋名称)
        Return sb.ToString
    End Function


#End Region
    ''' <summary>
    ''' The clicked label's text is converted to a page number; the current page's label is disabled
    ''' and bracketed by Setページ遷移ボタン表示, so only plain numbers arrive here.
    ''' </summary>
    Private Sub クライアントForm_btnページ遷移_Click(sender As Object, e As EventArgs)
        Dim mTarget As LinkLabel = sender
        Dim w As Integer = mTarget.Text
        m現在表示ページ = w
        mページ内相対位置 = -1
        Setページ遷移ボタン表示()
        Data2Screen()
    End Sub

    Private Sub Setページ遷移ボタン表示()
        With クライアントForm
            Dim Links() As LinkLabel = {.LinkLblページ遷移1, .LinkLblページ遷移2, .LinkLblページ遷移3, .LinkLblページ遷移4, .LinkLblページ遷移5}

            ' Before page 3 the links read 1 to 5, hiding any beyond the page count; from page 3
            ' on they read current-2 to current+2, so page 5 of 6 shows 3 to 7 with 7 hidden.
            If m現在表示ページ < 3 Then
                Dim i As Integer
                For i = 0 To 4
                    If i + 1 > mページボタン数 Then
                        Links(i).Visible = False
                    Else
                        Links(i).Visible = True
                    End If
                    Links(i).Text = (i + 1)
                Next
            Else
                .LinkLblページ遷移1.Text = m現在表示ページ - 2
                .LinkLblページ遷移2.Text = m現在表示ページ - 1
                .LinkLblページ遷移3.Text = m現在表示ページ
                .LinkLblページ遷移4.Text = m現在表示ページ + 1
                .LinkLblページ遷移5.Text = m現在表示ページ + 2
                If m現在表示ページ + 1 > mページボタン数 Then
                    .LinkLblページ遷移4.Visible = False
                Else
                    .LinkLblページ遷移4.Visible = True
                End If
                If m現在表示ページ + 2 > mページボタン数 Then
                    .LinkLblページ遷移5.Visible = False
                Else
                    .LinkLblページ遷移5.Visible = True
                End If
            End If


            Dim nLink As Integer
            For nLink = 0 To 4
                ' The link matching the current page is bracketed, black and disabled; all others
                ' are underlined blue and clickable.
                If Links(nLink).Text = m現在表示ページ Then
                    Links(nLink).Text = "[" & Links(nLink).Text & "]"
                    Links(nLink).LinkBehavior = LinkBehavior.NeverUnderline
                    Links(nLink).LinkColor = System.Drawing.Color.Black
                    Links(nLink).Enabled = False
                Else
                    Links(nLink).LinkBehavior = LinkBehavior.AlwaysUnderline
                    Links(nLink).LinkColor = System.Drawing.Color.Blue
                    Links(nLink).Enabled = True
                End If

            Next
            ' Previous and first are disabled on page 1; next and last are disabled when the
            ' current page equals the page count.
            If m現在表示ページ = 1 Then
                .LinkLbl前へ.Enabled = False
                .LinkLbl最初へ.Enabled = False
                .LinkLbl最後へ.Enabled = True
            Else
                .LinkLbl前へ.Enabled = True
                .LinkLbl最初へ.Enabled = True
            End If
            If m現在表示ページ = mページボタン数 Then
                .LinkLbl次へ.Enabled = False
                .LinkLbl最後へ.Enabled = False
            Else
                .LinkLbl次へ.Enabled = True
                .LinkLbl最後へ.Enabled = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' 前ページ表示
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_LinkLbl前へ_Clcik(sender As Object, e As EventArgs)
        ' Unlike the other navigation handlers, this one calls LoadData, rebuilding the list from
        ' the current conditions before it is rendered.
        m現在表示ページ -= 1
        mページ内相対位置 = -1
        Setページ遷移ボタン表示()
        LoadData()

        Data2Screen()

    End Sub

    ''' <summary>
    ''' 次ページ表示
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_LinkLbl次へ_Clcik(sender As Object, e As EventArgs)
        ' Moves one page forward without reloading data; the link refresh runs before rendering.
        m現在表示ページ += 1
        mページ内相対位置 = -1
        Setページ遷移ボタン表示()

        Data2Screen()

    End Sub

    ''' <summary>
    ''' 最初へ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_LinkLbl最初へ_Clcik(sender As Object, e As EventArgs)
        ' Returns to the first page of the already-loaded list.
        m現在表示ページ = 1
        mページ内相対位置 = -1
        Setページ遷移ボタン表示()

        Data2Screen()

    End Sub

    ''' <summary>
    ''' 最後へ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_LinkLbl最後へ_Clcik(sender As Object, e As EventArgs)
        '最終ページへ
        m現在表示ページ = mページボタン数
        ' The page was set to the total count, which Adjustページボタン computed for the loaded list.
        mページ内相対位置 = -1
        Setページ遷移ボタン表示()

        Data2Screen()

    End Sub

    Private Function fun空文字ならスペース返却(ByVal iStr As String, ByVal iSpaces As Integer) As String
        ' Returns iSpaces spaces for an empty string and the input unchanged otherwise.
        If iStr.Length = 0 Then
            Return Space(iSpaces)
        Else
            Return iStr
        End If

    End Function

    ''' <summary>
    ''' When the dialog is hidden, a new dialog and sub-controller are created from the current 検索条件
    ''' before it is opened again.
    ''' </summary>
    Private Sub クライアントForm_btn検索条件設定_Click(sender As Object, e As EventArgs)
        '各コントロールに検索条件セット
        If 検索条件指定Form.Visible = False Then
            Init検索条件画面()
            kensaku_subform = New cレポート_画面制御_検索設定(検索条件指定Form, 検索条件)

        End If
        getData(True)

    End Sub

    Private Sub クライアントForm_btnクリア_Click(sender As Object, e As EventArgs)
        getDefaultData()
    End Sub


    ''' <summary>
    ''' 検索条件登録処理
    ''' </summary>
    Private Sub getData(ByVal IsOpen As Boolean)
        ' Creates the sub-controller if needed and opens the dialog; IsOpen is not read.
        If kensaku_subform Is Nothing Then kensaku_subform = New cレポート_画面制御_検索設定(検索条件指定Form, 検索条件)
        kensaku_subform.OpenForm()

    End Sub

    Private Sub getDefaultData()
        ' The sub-controller resets the dialog's conditions, then the list reloads from them and
        ' shows page 1.
        If kensaku_subform Is Nothing Then kensaku_subform = New cレポート_画面制御_検索設定(検索条件指定Form, 検索条件)
        kensaku_subform.ClearForm()
        LoadData()
        m現在表示ページ = 1
        Setページ遷移ボタン表示()

        Data2Screen()
    End Sub

    Public Sub RichTextSetColor(org_str As String, cell As MyBackColorCustomCell, serchText As String, ByVal foreColor As Color)
        ' Carriage returns are removed before matching, so match positions count each line break
        ' as one character: in "ab", CR, LF, "cd", "c" is found at index 3, not 4.
        Dim ws As String = org_str.Replace(vbCr, "")
        ' Nothing is coloured when the pattern or the original text is empty.
        If serchText.Length > 0 And org_str.Length > 0 Then
            Dim RE As New Regex(serchText)
            Dim mc As MatchCollection
            mc = RE.Matches(ws)

            For Each ma As Match In mc
                cell.SetColor(ma.Index, ma.Length, foreColor)
            Next

        End If
    End Sub
    ''' <summary>
    ''' On OK the edited record's update key is kept, the row position is cleared when the record
    ''' has no deadline date, and the whole screen reloads on its current page.
    ''' </summary>
    Private Sub ShowDlg申し送り(dlg As Form, mdata As cデータ_基本)
        dlg.ShowDialog(クライアントForm)
        If dlg.DialogResult = DialogResult.OK Then

            m選択行_更新キー = mdata.更新キー

            If DirectCast(mdata, Iデータ_レポート).GetDateソート用掲載期限日 = Nothing Then
                mページ内相対位置 = -1
            End If
            クライアントForm_Myプログラム開始()
        End If
    End Sub

#Region "日常業務"
    Private Sub クライアント_dgv申し送り_CellClick(sender As Object, e As DataGridViewCellMouseEventArgs)

        Dim dlg As Form
        Dim ndx As Integer
        With クライアントForm
            ' Header clicks and group rows are ignored; group placeholder items return Nothing
            ' from CreateDlgケア記録.
            If e.RowIndex < 0 OrElse TypeOf displayList(e.RowIndex) Is cデータ_利用者グループ Then
                Exit Sub
            End If

            .dgv申し送り.CurrentCell = Nothing

            If e.RowIndex < 0 Then
                Exit Sub
            End If

            ' The previously clicked row gets its white colours back before the new row index is
            ' stored.
            If mページ内相対位置 >= 0 AndAlso mページ内相対位置 < .dgv申し送り.Rows.Count Then
                .dgv申し送り.Rows(mページ内相対位置).DefaultCellStyle.BackColor = Color.White
                .dgv申し送り.Rows(mページ内相対位置).DefaultCellStyle.SelectionBackColor = Color.White
            End If
            mページ内相対位置 = e.RowIndex

            ndx = e.RowIndex

            ' The data source is displayList itself, so the grid row index selects the same item.
            Dim WList = CType(.dgv申し送り.DataSource, List(Of Iデータ_レポート))
            dlg = WList(ndx).CreateDlgケア記録(False, レポート_画面設定ID())
            ShowDlg申し送り(dlg, WList(ndx))

        End With

    End Sub

    Private Sub クライアント_dgv申し送り_CellMouseDoubleClick(sender As Object,
                                                              e As DataGridViewCellMouseEventArgs)

    End Sub

    Private Sub クライアント_dgv申し送り_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs)
    End Sub

    Private Sub クライアント_dgv申し送り_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs)


    End Sub

    ''' <summary>
    ''' Repaints the whole grid on scroll so the custom-drawn group bands and merged headers are
    ''' redrawn at their new positions.
    ''' </summary>
    Private Sub クライアント_dgv申し送り_Scroll(sender As Object, e As ScrollEventArgs)
        クライアントForm.dgv申し送り.Refresh()
    End Sub
#End Region

    ''' <summary>
    ''' Header cell that paints across a column pair so the pair reads as one header: the 内容 image
    ''' and text columns always, the job-type and reporter columns only outside 生活介護 mode.
    ''' </summary>
    Public Class cレポート一覧HeaderCell_連結
        Inherits DataGridViewColumnHeaderCell

        Protected Overrides Sub Paint(
                                     ByVal graphics As Graphics,
            ByVal clipBounds As Rectangle,
            ByVal cellBounds As Rectangle,
            ByVal rowIndex As Integer,
            ByVal cellState As DataGridViewElementStates,
            ByVal value As Object,
            ByVal formattedValue As Object,
            ByVal errorText As String,
            ByVal cellStyle As DataGridViewCellStyle,
            ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle,
            ByVal paintParts As DataGridViewPaintParts
                                     )


            ' The left cell of a pair keeps its position and widens by its partner's width; the
            ' right cell moves left by the partner's width and widens the same amount, so both
            ' paint one rectangle. With 105 and 342, each paints 447 pixels from the image
            ' column's left edge.
            If Me.OwningColumn.Name = GetImage内容 AndAlso Me.RowIndex = -1 Then
                clipBounds.Width += Me.OwningColumn.DataGridView.Columns(GetString内容).Width
                clipBounds.Location = New Point(clipBounds.X, clipBounds.Y)
                cellBounds.Width += Me.OwningColumn.DataGridView.Columns(GetString内容).Width
                cellBounds.Location = New Point(cellBounds.X, cellBounds.Y)
            ElseIf Me.OwningColumn.Name = GetString内容 AndAlso Me.RowIndex = -1 Then
                clipBounds.Width += Me.OwningColumn.DataGridView.Columns(GetImage内容).Width
                clipBounds.Location = New Point(clipBounds.X - Me.OwningColumn.DataGridView.Columns(GetImage内容).Width, clipBounds.Y)
                cellBounds.Width += Me.OwningColumn.DataGridView.Columns(GetImage内容).Width
                cellBounds.Location = New Point(cellBounds.X - Me.OwningColumn.DataGridView.Columns(GetImage内容).Width, cellBounds.Y)
            ElseIf Me.OwningColumn.Name = GetString職種 AndAlso Me.RowIndex = -1 AndAlso Not fc.Is生活介護版 Then
                clipBounds.Width += Me.OwningColumn.DataGridView.Columns(GetString記録者).Width
                clipBounds.Location = New Point(clipBounds.X, clipBounds.Y)
                cellBounds.Width += Me.OwningColumn.DataGridView.Columns(GetString記録者).Width
                cellBounds.Location = New Point(cellBounds.X, cellBounds.Y)
            ElseIf Me.OwningColumn.Name = GetString記録者 AndAlso Me.RowIndex = -1 AndAlso Not fc.Is生活介護版 Then
                clipBounds.Width += Me.OwningColumn.DataGridView.Columns(GetString職種).Width
                clipBounds.Location = New Point(clipBounds.X - Me.OwningColumn.DataGridView.Columns(GetString職種).Width, clipBounds.Y)
                cellBounds.Width += Me.OwningColumn.DataGridView.Columns(GetString職種).Width
                cellBounds.Location = New Point(cellBounds.X - Me.OwningColumn.DataGridView.Columns(GetString職種).Width, cellBounds.Y)
            End If
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)
        End Sub
    End Class

    ''' <summary>
    ''' Row type used for every grid row; group rows paint a single full-width labelled band instead
    ''' of cells, while record rows paint normally.
    ''' </summary>
    Public Class レポート_GroupRow
        Inherits DataGridViewRow
        Dim mValue As String
        Dim mIsGroup As Boolean = False
        ''' <summary>
        ''' Both properties are write-only and are set by Data2Screen only on group rows.
        ''' </summary>
        WriteOnly Property Value As String
            Set(value As String)
                mValue = value
            End Set
        End Property
        WriteOnly Property IsGroup As Boolean
            Set(value As Boolean)
                mIsGroup = value
            End Set
        End Property
        Protected Overrides Sub Paint(
                                     ByVal graphics As Graphics,
            ByVal clipBounds As Rectangle,
            ByVal rowBounds As Rectangle,
            ByVal rowIndex As Integer,
            ByVal rowState As DataGridViewElementStates,
            ByVal isFirstDisplayedRow As Boolean,
            ByVal isLastVisibleRow As Boolean)
            ' The band starts at the display-period column, the first visible column because 利用者名
            ' is hidden, and spans the width of all visible columns.
            If mIsGroup Then
                Dim MyRect As Rectangle
                Dim Iamd = Me.DataGridView(GetImage掲載, rowIndex).ContentBounds
                Dim gridsWidth = Me.DataGridView.Columns.GetColumnsWidth(DataGridViewElementStates.Visible)
                ' Subtracting the horizontal scroll offset keeps the band aligned with the columns
                ' while scrolling.
                Dim gridsLeft = Iamd.Left - Me.DataGridView.HorizontalScrollingOffset
                MyRect = rowBounds
                MyRect.Location = New Point(gridsLeft, rowBounds.Location.Y)
                MyRect.Size = New Size(gridsWidth, rowBounds.Size.Height)
                graphics.FillRectangle(New SolidBrush(Color.FromArgb(251, 236, 212)), MyRect)

                Dim DrawStrSize = TextRenderer.MeasureText(mValue, Me.DataGridView.DefaultCellStyle.Font)
                ' Text is centred vertically: a 30-pixel row with 12-pixel text starts 9 pixels
                ' down.
                MyRect.Location = New Point(gridsLeft + 2, rowBounds.Location.Y + (rowBounds.Size.Height - DrawStrSize.Height) / 2)
                MyRect.Size = New Size(gridsWidth, rowBounds.Size.Height)
                graphics.DrawString(mValue, Me.DataGridView.DefaultCellStyle.Font, Brushes.Black, MyRect)
                ' The border is drawn in the grid colour, starting one pixel above the row.
                MyRect.Location = New Point(gridsLeft, rowBounds.Location.Y - 1)
                MyRect.Size = New Size(gridsWidth, rowBounds.Size.Height)
                graphics.DrawRectangle(New Pen(Me.DataGridView.GridColor, 1), MyRect)
            Else
                MyBase.Paint(graphics, clipBounds, rowBounds, rowIndex, rowState, isFirstDisplayedRow, isLastVisibleRow)
            End If
        End Sub
        Protected Overrides Sub PaintCells(ByVal graphics As Graphics,
        ByVal clipBounds As Rectangle,
        ByVal rowBounds As Rectangle,
        ByVal rowIndex As Integer,
        ByVal rowState As DataGridViewElementStates,
        ByVal isFirstDisplayedRow As Boolean,
        ByVal isLastVisibleRow As Boolean,
        ByVal paintParts As DataGridViewPaintParts)
            ' Cell painting is suppressed for group rows so bound cell content never covers the
            ' band.
            If mIsGroup = False Then
                MyBase.PaintCells(graphics, clipBounds, rowBounds, rowIndex, rowState, isFirstDisplayedRow, isLastVisibleRow, paintParts)
            End If
        End Sub


    End Class


    ''' <summary>
    ''' List item marking the start of a resident's group; only the resident key carries a value, so
    ''' its bound cells stay empty and Data2Screen and the click handler identify group rows by this
    ''' type.
    ''' </summary>
    Public Class cデータ_利用者グループ
        Implements Iデータ_レポート

        Dim m利用者キー As String = ""

        Public Sub New(_利用者キー As String)
            m利用者キー = _利用者キー

        End Sub

        ReadOnly Property GetStringソート用利用者氏名カナ As String Implements Iデータ_レポート.GetStringソート用利用者氏名カナ
            Get
                Return Nothing
            End Get
        End Property
        ReadOnly Property GetString分類番号 As Integer Implements Iデータ_レポート.GetString分類番号
            Get
                Return Nothing
            End Get
        End Property
        ReadOnly Property GetString分類補助情報 As String Implements Iデータ_レポート.GetString分類補助情報
            Get
                Return Nothing
            End Get
        End Property
        ReadOnly Property GetString職員名 As String Implements Iデータ_レポート.GetString職員名
            Get
                Return Nothing
            End Get
        End Property
        ReadOnly Property GetString職種(arg検索中の職種 As String) As String Implements Iデータ_レポート.GetString職種
            Get
                Return Nothing
            End Get
        End Property

        Function CreateDlgケア記録(
                                IsNew As Boolean, ByVal 設定画面ID As en.設定画面ID) As Form Implements Iデータ_レポート.CreateDlgケア記録
            Return Nothing
        End Function


        ReadOnly Property GetDateソート用掲載期限日 As Date Implements Iデータ_レポート.GetDateソート用掲載期限日
            Get
                Return Nothing
            End Get
        End Property

        ReadOnly Property GetDateソート用日付 As Date Implements Iデータ_レポート.GetDateソート用日付

            Get
                Return Nothing
            End Get
        End Property

        ReadOnly Property GetInteger掲載期間 As Integer Implements Iデータ_レポート.GetInteger掲載期間
            Get
                Return Nothing
            End Get
        End Property

        ReadOnly Property GetStringソート用利用者名 As String Implements Iデータ_レポート.GetStringソート用利用者名
            Get
                Return Nothing
            End Get
        End Property

        ReadOnly Property GetString記録者 As String Implements Iデータ_レポート.GetString記録者
            Get
                Return Nothing
            End Get
        End Property

        ReadOnly Property GetString記録日時 As String Implements Iデータ_レポート.GetString記録日時
            Get
                Return Nothing
            End Get
        End Property

        ReadOnly Property GetString職員情報 As String Implements Iデータ_レポート.GetString職員情報
            Get
                Return Nothing
            End Get
        End Property

        ReadOnly Property GetString職種 As String Implements Iデータ_レポート.GetString職種
            Get
                Return Nothing
            End Get
        End Property

        ReadOnly Property GetString内容 As String Implements Iデータ_レポート.GetString内容
            Get
                Return Nothing
            End Get
        End Property

        ReadOnly Property GetString分類 As String Implements Iデータ_レポート.GetString分類
            Get
                Return Nothing
            End Get
        End Property

        ReadOnly Property GetString利用者キー As String Implements Iデータ_レポート.GetString利用者キー
            Get
                Return m利用者キー
            End Get
        End Property

        ReadOnly Property GetString利用者名 As String Implements Iデータ_レポート.GetString利用者名
            Get
                Return Nothing
            End Get
        End Property

        ReadOnly Property GetImage掲載 As Image Implements Iデータ_レポート.GetImage掲載
            Get
                Return Nothing
            End Get
        End Property

        ReadOnly Property GetImage内容 As Image Implements Iデータ_レポート.GetImage内容
            Get
                Return Nothing
            End Get
        End Property
    End Class

End Class
