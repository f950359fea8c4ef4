' Builds a monthly screen that lists, day by day, the day-based and as-needed paid services
' recorded for active residents, with a resident count, totals and one column per service.
' Choosing a month runs MakeDataAll, which fills m日別リスト for every day from the full set of such
' services. MakeSelectedData then filters that list by the selected admission or short-stay button
' and binds the detail, header and total grids. The service-type button reruns only
' MakeSelectedData, so the cached day list and the filter mode in w画面モードによる絞り込み条件 are the state
' the two steps share. Horizontal scrolling is kept in step across the three grids, and CSV export
' writes the rows built for the current display columns.
Option Strict Off
Option Explicit On

Imports FCLib
Imports FCLib.fc
Imports MelviNo
Public Class c利用管理_居住利用_月別日付毎_一覧
    Inherits c画面_基本_XXリストなし
    ''' <summary>
    ''' Written by both service-list builders and read by MakeSelectedData's resident filter, so its
    ''' value is whatever the most recent builder call set.
    ''' </summary>
    Dim w画面モードによる絞り込み条件 As cデータ_登録_有料サービス.enサービス種類による絞込み
    Private WithEvents クライアントForm As f利用管理_居住利用_月毎_一覧
    ''' <summary>
    ''' Every day-based or as-needed service, used as the columns when MakeDataAll collects each
    ''' resident's entries, so the cached day list holds all services whatever button is selected.
    ''' </summary>
    Dim mカラム_有料サービス_リスト As New List(Of cデータ_登録_有料サービス)
    Dim mカラム_有料サービス_表示用 As New List(Of cデータ_登録_有料サービス)   ' 入所かショートステイボタンが選択された場合に使用

    ' 31日分を考慮すると、423が適切かも
    Const mHeightDet As Integer = 422 '行単位で調整必要
    Const mWidthDet As Integer = 947 '列単位で調整必要

    Const mHeightSum As Integer = 54 '行単位で調整必要
    Const mWidthSum As Integer = 947 '列単位で調整必要

    ''' <summary>
    ''' Width taken off a grid to leave room for a scroll bar.
    ''' </summary>
    Const ScrollLength As Integer = 17
    Dim DispData As cデータ_月別日付毎一覧_グリッド表示用
    Dim m基準年月 As DateTime

    Dim m全利用者_居住利用リスト As List(Of c一覧表示_データクラス)

    ''' <summary>
    ''' One entry per day of the month, where index 0 is the base date; rebuilt by MakeDataAll and
    ''' only read by MakeSelectedData.
    ''' </summary>
    Dim m日別リスト As New cデータ_月別日付毎一覧.日別リスト

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

        ' Returning Nothing from a Boolean function yields False.
        Return Nothing

    End Function
    Public Sub New()

        MyBase.New()

        クライアントForm = New f利用管理_居住利用_月毎_一覧

        ' Registers the new form with Run and marks its load as complete before the controls are
        ' set up.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        Call initControls()

    End Sub
    Private Sub initControls()

        With クライアントForm

            .pnlSort.Visible = False
            .pnlSort.Enabled = False
            クライアントForm.MyGridDet.ShowCellToolTips = False
            クライアントForm.MyGridSum.ShowCellToolTips = False
            クライアントForm.MyGridHeader.ShowCellToolTips = True
            ' Places the title label 180 to the right of and 20 below the date panel's top-left
            ' corner.
            .lblタイトル全利用者.Location = New Point(.My日付表示パネル1.Left + 180, .My日付表示パネル1.Top + 20)


            ' Base month fallback chain: the shared selected date, then the resident list's month
            ' option, then today.
            m基準年月 = mFirstCare_共通情報.Selected付帯サービス_基準年月日
            If mAdo.isNullDate(m基準年月) Then

                m基準年月 = m利用者リスト.RiyosyaListOptionNengetu
                If mAdo.isNullDate(m基準年月) Then
                    m基準年月 = d日付関係.当日()
                End If

            End If

            ' When the base falls in the current month, today's date is used in place of the
            ' stored date.
            If d日付関係.西暦YM_Int(m基準年月) = d日付関係.西暦YM_Int(d日付関係.当日()) Then
                m基準年月 = d日付関係.当日()
            End If


            .My日付表示パネル1._My表示パターン = My日付表示パネル.en日付表示パネル_表示パターン.年月

            Call c統計情報.MakeCombo基準年月(.cmb基準年月, d日付関係.西暦YM_Int(m基準年月))


            クライアントForm.MyGridDet._IsShortRow = True
            .btnデータCSV出力.Text = "CSV出力"
            .btn明細CSV出力.Visible = False

            ' Attached only after the combo is filled, so any selection made while it is being
            ' filled does not trigger a rebuild.
            AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click


            AddHandler .MyGridDet.Scroll, AddressOf クライアントForm_MyGridDetScroll
            AddHandler .MyGridSum.Scroll, AddressOf クライアントForm_MyGridSumScroll

            AddHandler .btnデータCSV出力.Click, AddressOf クライアントForm_btnデータCSV出力Click

            AddHandler クライアントForm.My施設_サービス種類ボタン1.btnサービス種類Click, AddressOf クライアントForm_btnサービス種類Click

            ' Created with the still-empty column list so DispData is never Nothing when ClearGrid
            ' first reads its column-name members.
            DispData = New cデータ_月別日付毎一覧_グリッド表示用(mカラム_有料サービス_リスト)
        End With


    End Sub
    Private Sub クライアントForm_btnサービス種類Click(sender As Object, e As EventArgs)
        ' Reuses the cached day list and only refilters and redraws, since the selected button
        ' changes which services are shown but not the data.
        Call MakeSelectedData()
    End Sub
    Private Sub クライアントForm_cmb基準年月Click(sender As System.Object, e As System.EventArgs)

        ' The selected combo item's internal key is parsed as the new base date.
        m基準年月 = DateJp.CDate(CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー)

        ' The shared selected date is written only when the month actually changes.
        If d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected付帯サービス_基準年月日) <> d日付関係.西暦YM_Int(m基準年月) Then
            mFirstCare_共通情報.Selected付帯サービス_基準年月日 = m基準年月

        End If


        ' MakeDataAll must run first because MakeSelectedData reads the m日別リスト it builds.
        Call MakeDataAll()
        Call MakeSelectedData()
        クライアントForm.My日付表示パネル1._My日付 = m基準年月

    End Sub
    Private Function makeServiceList_All() As List(Of cデータ_登録_有料サービス)
        Dim wCls有料サービス As cデータ_登録_有料サービス
        Dim w基準日時 As DateTime
        w基準日時 = m基準年月
        ' Service cache is created before SortedList is read.
        Call cデータ_登録_有料サービス.CreateCash()
        Dim wList有料サービスReturn As New List(Of cデータ_登録_有料サービス)
        Dim wList日割 As New List(Of cデータ_登録_有料サービス)

        ' Always takes every service type, so the day list can later be filtered by any button
        ' without being rebuilt.
        w画面モードによる絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象

        For Each wCls有料サービス In cデータ_登録_有料サービス.SortedList(w画面モードによる絞り込み条件)
            ' Keeps only services billed per day or as needed; every other billing unit is
            ' dropped, in the order SortedList returns them.
            Select Case wCls有料サービス._p課金単位
                Case cデータ_登録_有料サービス.en課金単位.日単位, cデータ_登録_有料サービス.en課金単位.随時
                    wList日割.Add(wCls有料サービス)
                Case Else
            End Select
        Next wCls有料サービス

        wList有料サービスReturn.AddRange(wList日割)

        Return wList有料サービスReturn
    End Function
    Private Function makeServiceList_表示のみ() As List(Of cデータ_登録_有料サービス)   ' 入所かショートステイボタンが選択された場合に使用
        Dim wCls有料サービス As cデータ_登録_有料サービス
        Dim w基準日時 As DateTime
        w基準日時 = m基準年月
        Call cデータ_登録_有料サービス.CreateCash()
        Dim wList有料サービスReturn As New List(Of cデータ_登録_有料サービス)
        Dim wList日割 As New List(Of cデータ_登録_有料サービス)

        w画面モードによる絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象

        ' Admission button narrows to unspecified plus admission services, short-stay to
        ' unspecified plus short-stay; any other selection keeps all types.
        If クライアントForm.My施設_サービス種類ボタン1._選択済み_サービス種類 = クライアントForm.My施設_サービス種類ボタン1._入所_サービス種類 Then
            w画面モードによる絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と入所
        ElseIf クライアントForm.My施設_サービス種類ボタン1._選択済み_サービス種類 = クライアントForm.My施設_サービス種類ボタン1._短期_サービス種類 Then
            w画面モードによる絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定とショートステイ
        End If


        For Each wCls有料サービス In cデータ_登録_有料サービス.SortedList(w画面モードによる絞り込み条件)
            Select Case wCls有料サービス._p課金単位
                Case cデータ_登録_有料サービス.en課金単位.日単位, cデータ_登録_有料サービス.en課金単位.随時
                    wList日割.Add(wCls有料サービス)
                Case Else
            End Select
        Next wCls有料サービス

        wList有料サービスReturn.AddRange(wList日割)

        Return wList有料サービスReturn
    End Function

    Private Sub MakeDataAll()

        Dim w基準年月 As DateTime
        Dim wSch As cデータ_利用者_スケジュール情報

        w基準年月 = m基準年月
        ' Schedule covering the base date through the month end, queried per resident and day
        ' below.
        wSch = New cデータ_利用者_スケジュール情報(w基準年月, d日付関係.月末(w基準年月), 0)

        mカラム_有料サービス_リスト = makeServiceList_All()
        DispData = New cデータ_月別日付毎一覧_グリッド表示用(mカラム_有料サービス_リスト)

        Dim w利用者 As cCashRiyosya
        Call cデータ_居住利用.CreateCashList_居住利用一覧用リスト(d日付関係.西暦YM_Int(w基準年月))
        Dim 開始日 As Integer = 1
        ' For a base on the 1st of a 30-day month, AddMonths(1) gives the 1st of the next month
        ' and AddDays(-1) lands on the 30th, so days 1 to 30 are built.
        Dim 終了日 As Integer = m基準年月.AddMonths(1).AddDays(-1).Day
        m日別リスト = New cデータ_月別日付毎一覧.日別リスト

        For index = 開始日 To 終了日
            Dim wList利用者一覧 As New cデータ_月別日付毎一覧.利用者一覧

            ' For each day, a resident is skipped when the cache entry is Nothing, inactive, has
            ' no schedule that day, or has no rent record for the month.
            For Each w利用者 In mCashManager.mRiyosya

                Dim w有料サービス依頼一覧 As New List(Of cデータ_居住利用)

                If w利用者 Is Nothing Then
                    Continue For
                End If
                If w利用者.IsYuko = False Then
                    Continue For
                End If
                Dim winSch As cデータ_利用者_スケジュール情報.cスケジュール情報 = Nothing
                winSch = wSch.Find利用者(w利用者.PK_Key, d日付関係.西暦YM_Int2Date日指定(d日付関係.西暦YM_Int(w基準年月), index))

                If winSch Is Nothing Then
                    Continue For
                End If
                Dim w家賃 As Integer = 0
                ' Rent record is looked up by the key Make家賃キー builds from the resident key and
                ' base month.
                Dim 家賃サービス As cCashData = cデータ_居住利用.CashList_居住利用一覧用リスト.Find(cデータ_登録_有料サービス.Make家賃キー(w利用者.PK_Key, w基準年月))
                If 家賃サービス Is Nothing Then
                    Continue For
                Else
                    w家賃 = mAdo.Null2Int(CType(家賃サービス.mData, cデータ_居住利用).単価)
                End If

                For Each w有料サービス As cデータ_登録_有料サービス In mカラム_有料サービス_リスト
                    ' Key is the resident key, the first ten characters of that day's date string
                    ' with slashes turned into hyphens, and the billing code, joined by
                    ' underscores.
                    Dim w有料サービスキー As String = w利用者.PK_Key & "_" & Replace(d日付関係.西暦YM_Int2Date日指定(d日付関係.西暦YM_Int(w基準年月), index).ToString().Substring(0, 10), "/", "-") & "_" & w有料サービス.課金コード
                    Dim w有料サービス依頼 As cCashData = cデータ_居住利用.CashList_居住利用一覧用リスト.Find(w有料サービスキー)
                    ' Only entries whose own billing unit is per day or as needed are collected.
                    If w有料サービス依頼 IsNot Nothing AndAlso (CType(w有料サービス依頼.mData, cデータ_居住利用)._p課金単位 = cデータ_居住利用.en課金単位.日単位 OrElse
                        CType(w有料サービス依頼.mData, cデータ_居住利用)._p課金単位 = cデータ_居住利用.en課金単位.随時) Then
                        Dim w有料 As cデータ_居住利用 = CType(w有料サービス依頼.mData, cデータ_居住利用)
                        w有料.Set月単位の日割り情報(wSch)
                        w有料サービス依頼一覧.Add(w有料)
                    End If
                Next

                ' Index is 1-based here, so AddDays(index - 1) puts day 1 on the base date; the
                ' day's short-stay and admission flags are stored for later filtering.
                Dim wList利用者別リスト As New cデータ_月別日付毎一覧.利用者別リスト(w有料サービス依頼一覧, m基準年月.AddDays(index - 1), w利用者.PK_Key, winSch.Is短期, winSch.Is入所)
                wList利用者一覧.Add(wList利用者別リスト)

            Next
            ' Added once per day even when no resident qualifies, so the list position stays tied
            ' to the day offset.
            m日別リスト.Add(wList利用者一覧)
        Next
    End Sub

    Private Sub MakeSelectedData()

        Dim wSrcTable As DataTable

        Dim w基準年月 As DateTime

        w基準年月 = m基準年月

        ' Must run before the loop below, since it sets the filter mode that the resident filter
        ' reads.
        mカラム_有料サービス_表示用 = makeServiceList_表示のみ()

        ' Clears and rebuilds the columns using the column-name members of the DispData still in
        ' place from the previous build.
        ClearGrid()

        Call cデータ_居住利用.CreateCashList_居住利用一覧用リスト(d日付関係.西暦YM_Int(w基準年月))
        DispData = New cデータ_月別日付毎一覧_グリッド表示用(mカラム_有料サービス_表示用)

        ' Index is 0-based, matching MakeDataAll's day 1 at offset 0, so AddDays(index) below
        ' gives the same date.
        For index As Integer = 0 To m日別リスト.日別一覧.Count - 1
            Dim m利用者数 As Integer = 0
            Dim m対象利用者リスト As New List(Of cデータ_居住利用)
            For Each 利用者 As cデータ_月別日付毎一覧.利用者別リスト In m日別リスト.日別一覧(index).利用者一覧
                Select Case w画面モードによる絞り込み条件

                    ' Mixed and all-type modes keep every resident; short-stay modes require Is短期
                    ' and admission modes require Is入所.
                    Case cデータ_登録_有料サービス.enサービス種類による絞込み.入所とショートステイ, cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象
                        '(対象外なし)
                    Case cデータ_登録_有料サービス.enサービス種類による絞込み.ショートステイのみ, cデータ_登録_有料サービス.enサービス種類による絞込み.無指定とショートステイ
                        If 利用者.Is短期 = False Then
                            Continue For
                        End If
                    Case cデータ_登録_有料サービス.enサービス種類による絞込み.入所のみ, cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と入所
                        If 利用者.Is入所 = False Then
                            Continue For
                        End If
                End Select
                Dim 有料サービスリスト = 利用者.利用者別データ
                Dim 日付 = 利用者.日付
                Dim pk = 利用者.PK_KEY
                Dim 表示するサービスリスト As New List(Of cデータ_居住利用)
                ' A resident's service is kept when its billing code matches a display column;
                ' Exit For adds each service at most once.
                For Each 有料サービス As cデータ_居住利用 In 有料サービスリスト
                    For Each m表示サービス As cデータ_登録_有料サービス In mカラム_有料サービス_表示用
                        If 有料サービス.課金コード = m表示サービス.課金コード Then
                            表示するサービスリスト.Add(有料サービス)
                            Exit For
                        End If
                    Next
                Next
                ' Counts residents with at least one shown service, while the list gathers their
                ' services for the row.
                If 表示するサービスリスト.Count > 0 Then
                    m利用者数 += 1
                    m対象利用者リスト.AddRange(表示するサービスリスト)
                End If
            Next
            ' Days with no matching services get no row.
            If m対象利用者リスト.Count > 0 Then
                Call DispData.Set行データ(m基準年月.AddDays(index), m利用者数, m対象利用者リスト)

            End If
        Next

        ' The header grid gets a Clone of the detail table, which copies the columns but no rows,
        ' so it shows headers only.
        wSrcTable = DispData.GetMeisaiTable
        クライアントForm.MyGridDet.DataSource = wSrcTable
        クライアントForm.MyGridHeader.DataSource = wSrcTable.Clone
        クライアントForm.MyGridSum.DataSource = DispData.GetGoukeiTable

        Call CtlData(wSrcTable)
        クライアントForm.MyGridDet.Focus()
        クライアントForm.MyGridDet.CurrentCell = Nothing
    End Sub
    Private Sub ClearGrid()
        With クライアントForm
            Dim w居住者数 As String = ""
            ' Resident-count column name is read once and reused for all three grids.
            w居住者数 = DispData.CstClmName_居住者数
            .MyGridDet.DataSource = Nothing
            .MyGridHeader.DataSource = Nothing
            .MyGridSum.DataSource = Nothing

            .MyGridDet.Columns.Clear()
            .MyGridHeader.Columns.Clear()
            .MyGridSum.Columns.Clear()

            Call MakeGridColumn(New MyDateColumns(), .MyGridDet, DispData.CstClmName_月日, DataGridViewContentAlignment.MiddleCenter)
            Call MakeGridColumn(New DataGridViewTextBoxColumn(), .MyGridHeader, DispData.CstClmName_月日, DataGridViewContentAlignment.MiddleCenter)
            Call MakeGridColumn(New DataGridViewTextBoxColumn(), .MyGridSum, DispData.CstClmName_月日, DataGridViewContentAlignment.MiddleCenter)

            Call MakeGridColumn(New DataGridViewTextBoxColumn(), .MyGridDet, w居住者数, DataGridViewContentAlignment.MiddleRight)
            Call MakeGridColumn(New DataGridViewTextBoxColumn(), .MyGridHeader, w居住者数, DataGridViewContentAlignment.MiddleRight)
            ' The totals grid gets no 件数 column, so it has one fewer leading column than the
            ' detail and header grids.
            Call MakeGridColumn(New MyForeColorColumns(), .MyGridSum, w居住者数, DataGridViewContentAlignment.MiddleCenter)

            Call MakeGridColumn(New DataGridViewTextBoxColumn(), .MyGridDet, DispData.CstClmName_件数, DataGridViewContentAlignment.MiddleRight)
            Call MakeGridColumn(New DataGridViewTextBoxColumn(), .MyGridHeader, DispData.CstClmName_件数, DataGridViewContentAlignment.MiddleRight)

            Call MakeGridColumn(New DataGridViewTextBoxColumn(), .MyGridDet, DispData.CstClmName_金額, DataGridViewContentAlignment.MiddleRight)
            Call MakeGridColumn(New DataGridViewTextBoxColumn(), .MyGridHeader, DispData.CstClmName_金額, DataGridViewContentAlignment.MiddleRight)
            Call MakeGridColumn(New DataGridViewTextBoxColumn(), .MyGridSum, DispData.CstClmName_金額, DataGridViewContentAlignment.MiddleRight)


            Dim w列No As Integer
            Dim w行ヘッダNo As Integer
            Dim w集計行ヘッダNo As Integer

            Dim w列固定クラス_MyGridDet As MyForeColorColumns
            Dim w行ヘッダ固定クラス_MyGridHeader As MyForeColorColumns
            Dim w集計行ヘッダ固定クラス_MyGridSum As MyForeColorColumns
            ' Each display service adds a column named and bound by its billing code and titled
            ' with its billing name in all three grids, in the same order.
            For Each w有料サービス As cデータ_登録_有料サービス In mカラム_有料サービス_表示用
                w列固定クラス_MyGridDet = New MyForeColorColumns
                w列No = .MyGridDet.Columns.Add(w列固定クラス_MyGridDet)
                .MyGridDet.Columns(w列No).Name = w有料サービス.課金コード
                .MyGridDet.Columns(w列No).DataPropertyName = w有料サービス.課金コード
                .MyGridDet.Columns(w列No).HeaderText = w有料サービス.課金名称

                .MyGridDet.Columns(w有料サービス.課金コード).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


                w集計行ヘッダ固定クラス_MyGridSum = New MyForeColorColumns
                w集計行ヘッダNo = .MyGridSum.Columns.Add(w集計行ヘッダ固定クラス_MyGridSum)
                .MyGridSum.Columns(w集計行ヘッダNo).Name = w有料サービス.課金コード
                .MyGridSum.Columns(w集計行ヘッダNo).DataPropertyName = w有料サービス.課金コード
                .MyGridSum.Columns(w集計行ヘッダNo).HeaderText = w有料サービス.課金名称

                .MyGridSum.Columns(w有料サービス.課金コード).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                w行ヘッダ固定クラス_MyGridHeader = New MyForeColorColumns
                w行ヘッダNo = .MyGridHeader.Columns.Add(w行ヘッダ固定クラス_MyGridHeader)
                .MyGridHeader.Columns(w行ヘッダNo).Name = w有料サービス.課金コード
                .MyGridHeader.Columns(w行ヘッダNo).DataPropertyName = w有料サービス.課金コード
                .MyGridHeader.Columns(w行ヘッダNo).HeaderText = w有料サービス.課金名称

                .MyGridHeader.Columns(w有料サービス.課金コード).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                If .MyGridHeader.Columns.Contains(w有料サービス.課金コード) Then
                    Dim w単価 As String
                    w単価 = " 単価："
                    ' When the calculation unit text contains the 指定 enum name, the tooltip shows
                    ' the initial amount or a note that it must be set; otherwise it shows the
                    ' day-adjusted amount for the base month.
                    If InStr(w有料サービス.料金計算単位, cデータ_登録_有料サービス.en料金計算単位.指定.ToString()) > 0 Then
                        If w有料サービス.初期値あり = True Then
                            w単価 &= "初期値(" & Format(w有料サービス.デフォルト金額, "##,##0") & "円)"
                        Else
                            w単価 &= "(設定必要)"
                        End If
                    Else

                        w単価 &= "(" & Format(w有料サービス._金額_日数調整後(m基準年月, -1), "##,##0") & "円)"

                    End If

                    Dim w文字列 As String
                    ' Tooltip lines, separated by carriage returns, list the code and invoice
                    ' name, billing unit, calculation unit and price.
                    w文字列 = "コード：(" & w有料サービス.課金コード & ") " & w有料サービス._p利用者請求書用課金名称 _
                            & vbCr & "課金単位：" & w有料サービス._p課金単位.ToString() _
                            & vbCr & "料金計算単位：" & w有料サービス._p料金計算単位.ToString() _
                            & w単価

                    .MyGridHeader.Columns(w有料サービス.課金コード).HeaderCell.ToolTipText = w文字列
                End If
            Next
            If .MyGridDet.Columns.Count >= DispData.CstColStart Then
                .MyGridDet.Columns(DispData.CstColStart - 1).Frozen = True
            End If

            If .MyGridHeader.Columns.Count >= DispData.CstColStart Then
                .MyGridHeader.Columns(DispData.CstColStart - 1).Frozen = True
            End If

            ' Totals grid lacks 件数, so its last leading column sits one index lower than in the
            ' detail grid.
            If .MyGridSum.Columns.Count >= DispData.CstColStart - 2 Then
                .MyGridSum.Columns(DispData.CstColStart - 2).Frozen = True
            End If

        End With
    End Sub
    ''' <summary>
    ''' Adds a column and gives it the same name, bound property and header text, so later lookups
    ''' by name match the DataTable column.
    ''' </summary>
    Private Sub MakeGridColumn(ByRef col As DataGridViewColumn, ByRef dgv As DataGridView, ByVal colname As String, align As DataGridViewContentAlignment)

        Dim w列No As Integer
        w列No = dgv.Columns.Add(col)
        dgv.Columns(w列No).Name = colname
        dgv.Columns(w列No).DataPropertyName = colname
        dgv.Columns(w列No).HeaderText = colname
        dgv.Columns(w列No).DefaultCellStyle.Alignment = align

    End Sub

    Private Sub CtlData(ByRef dTable As DataTable)

        Dim W居住者数 As String
        Dim dRow As DataRow
        With クライアントForm

            .MyGridDet.Height = mHeightDet
            .MyGridDet.Width = mWidthDet
            .MyGridSum.Height = mHeightSum
            .MyGridSum.Width = mWidthSum

            ' Past 22 detail rows a blank, double-height row is appended to the bound table; the
            ' detail grid grows by 53 minus 17, e.g. 422 becomes 458, and the totals grid narrows
            ' by 17.
            If .MyGridDet.Rows.Count > 22 Then
                dRow = dTable.NewRow()
                dTable.Rows.Add(dRow)

                .MyGridDet.Rows(.MyGridDet.Rows.Count - 1).Height = .MyGridDet._RowHeight * 2
                .MyGridSum.Width -= ScrollLength
                .MyGridDet.Height += 53
                .MyGridDet.Height -= ScrollLength
            End If

            ' When all columns fit, no horizontal scroll bar is needed, so the totals grid loses
            ' 17 in height (54 to 37).
            If .MyGridDet.GetTotalColumnsWidth <= .MyGridDet.Width Then
                .MyGridSum.Height -= ScrollLength
            End If


            W居住者数 = ""

            W居住者数 = DispData.CstClmName_居住者数

            ' Fixed widths are set only when more than two columns exist, since the date and
            ' resident-count columns are looked up by name.
            If .MyGridDet.Columns.Count > 2 Then

                .MyGridDet.Columns(DispData.CstClmName_月日).Width = 105
                .MyGridHeader.Columns(DispData.CstClmName_月日).Width = 105
                .MyGridDet.Columns(W居住者数).Width = 80
                .MyGridHeader.Columns(W居住者数).Width = 80
            End If
            If .MyGridSum.Columns.Count > 2 AndAlso .MyGridDet.Columns.Count > 2 Then
                .MyGridSum.Columns(DispData.CstClmName_月日).Width = .MyGridDet.Columns(DispData.CstClmName_月日).Width
                ' The totals grid has no 件数 column, so its resident-count column is widened by the
                ' width of the detail grid's 金額 column.
                .MyGridSum.Columns(W居住者数).Width = .MyGridDet.Columns(W居住者数).Width + .MyGridDet.Columns(DispData.CstClmName_金額).Width
            End If

            If .MyGridDet.Columns.Count >= DispData.CstColStart Then
                .MyGridDet.Columns(DispData.CstColStart - 1).Frozen = True
            End If

            If .MyGridHeader.Columns.Count >= DispData.CstColStart Then
                .MyGridHeader.Columns(DispData.CstColStart - 1).Frozen = True
            End If

            If .MyGridSum.Columns.Count >= DispData.CstColStart - 2 Then
                .MyGridSum.Columns(DispData.CstColStart - 2).Frozen = True
            End If

            ' Header grid width follows the totals grid's, including the scroll-bar reduction
            ' above.
            .MyGridHeader.Width = .MyGridSum.Width
        End With

    End Sub
    Public Overrides Sub クライアントForm_Myプログラム開始()

        With クライアントForm
            ' Passes the combo as sender, so the first load runs the same path as a user's month
            ' change.
            Call クライアントForm_cmb基準年月Click(.cmb基準年月, EventArgs.Empty) 'クライアントForm_load() の最後で呼び出されます

        End With


    End Sub
    ''' <summary>
    ''' Detail scrolling is copied to the totals grid, and the header grid then copies the totals
    ''' grid, so both follow the detail grid.
    ''' </summary>
    Private Sub クライアントForm_MyGridDetScroll(sender As Object, e As EventArgs)
        クライアントForm.MyGridSum.HorizontalScrollingOffset = クライアントForm.MyGridDet.HorizontalScrollingOffset
        クライアントForm.MyGridHeader.HorizontalScrollingOffset = クライアントForm.MyGridSum.HorizontalScrollingOffset
    End Sub
    Private Sub クライアントForm_MyGridSumScroll(sender As Object, e As EventArgs)
        クライアントForm.MyGridDet.HorizontalScrollingOffset = クライアントForm.MyGridSum.HorizontalScrollingOffset
        クライアントForm.MyGridHeader.HorizontalScrollingOffset = クライアントForm.MyGridSum.HorizontalScrollingOffset
    End Sub

    Private Sub クライアントForm_btnデータCSV出力Click(sender As Object, e As EventArgs)
        Try
            With クライアントForm.sfdCSV出力用
                .Title = "居住サービス情報のCSVデータを保存するフォルダとファイル名を指定してください。"
                ' Default file name ends with the base month as two-digit year and month.
                .FileName = "居住サービス一覧_日付別" & m基準年月.ToString("yyMM")
                .CheckPathExists = True
                .InitialDirectory = ""
                .Filter = "CSVファイル(*.CSV)|*.CSV|全てのファイル(*.*)|*.*"
                Dim w出力ファイル As String = ""

                If .ShowDialog() = DialogResult.Cancel Then
                    Exit Sub
                End If
                w出力ファイル = .FileName

                Dim wフィールド名 As Boolean = False
                If MsgBox("先頭行に、フィールド名を出力しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    wフィールド名 = True
                End If

                ' Rows come from DispData as built by the last MakeSelectedData, for the current
                ' display columns.
                Dim dt As DataTable = DispData.GetCsvSet(mカラム_有料サービス_表示用)

                If dt.Rows.Count = 0 Then
                    PropMsg.Show("1003")  '該当データがありませんでした。
                    Exit Sub
                End If


                Dim wString As String = ""
                ' Four fixed headings, then three quoted headings per service for unit price,
                ' quantity and amount, in display-column order.
                wString = wString & "月日,利用者数,件数,金額"
                Dim w有料サービス As cデータ_登録_有料サービス
                For Each w有料サービス In mカラム_有料サービス_表示用
                    wString = wString & ",""" & w有料サービス.課金名称 & "／単価"""
                    wString = wString & ",""" & w有料サービス.課金名称 & "／個数"""
                    wString = wString & ",""" & w有料サービス.課金名称 & "／金額"""
                Next

                Dim wCSV(1000) As String
                ' Starts at -1 so the first line written, heading or data, lands at index 0.
                Dim w行 As Integer = -1
                If wフィールド名 Then
                    w行 = w行 + 1
                    wCSV(w行) = wString

                End If
                Dim wrow As Integer
                Dim wcol As Integer
                Dim wbuf As String

                For wrow = 0 To dt.Rows.Count - 1
                    w行 = w行 + 1
                    wbuf = ""
                    For wcol = 0 To dt.Columns.Count - 1
                        If wcol > 0 Then
                            wbuf &= ","
                        End If
                        ' Every field is wrapped in double quotes.
                        wbuf &= """"
                        wbuf &= dt.Rows(wrow)(wcol).ToString
                        wbuf &= """"
                    Next

                    wCSV(w行) = wbuf
                Next
                ' Trims the array to the lines actually written before saving.
                ReDim Preserve wCSV(w行)
                cCsvFile.WriteAll(wCSV, w出力ファイル)
            End With

            PropMsg.Show("3950", MsgBoxStyle.OkOnly, "居住サービス情報")


        Catch e2 As Exception
            ' Any failure from the dialog onward ends up here and is reported with the exception
            ' message.
            MsgBox("CSVファイルの書き出しに失敗しました。" & e2.Message)
        End Try
    End Sub

End Class
