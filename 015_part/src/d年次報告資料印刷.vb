' Builds two month-by-month annual reports, a usage trend table and a revenue trend table, from
' sales aggregates that c売上データ集計.dc売上データ keeps for each month under that month's start date.
' SetPrintParameter must run first to fix the period and the month count. Each report button then
' shows its own condition dialog, reads the chosen options from the returned Hashtable, and walks
' every month of the period together with the same month one year earlier. Invoice rows pass
' validity and application-class filters, users are counted once per month through seen lists that
' restart each month, and invoice keys gathered from one record list decide how rows of the other
' lists are treated. The filled DataTables, and for revenue also arrays of monthly figures, go
' through DataViews to report sections shown together in one print preview.
Imports FCLib

''' <summary>
''' Dialog shown after aggregation. It builds the usage trend table or the revenue trend table from
''' c売上データ集計.dc売上データ, month by month over the period set by SetPrintParameter, and shows the
''' preview.
''' </summary>
Public Class d年次報告資料印刷

    ''' <summary>
    ''' Held only so that Load can hide this form and FormClosed can show it again. No other member
    ''' reads it, and the dialog never closes or disposes the parent form.
    ''' </summary>
    Private parentFM As Form

    ''' <summary>
    ''' Base of all month columns. Month n is kikanFrom moved forward n − 1 whole months, and that
    ''' date is the exact key looked up in dc売上データ. Date keys must match exactly, including the day
    ''' of month, so if kikanFrom falls on a different day from the stored keys, no month is found
    ''' and every figure stays zero.
    ''' </summary>
    Private kikanFrom As Date
    ''' <summary>
    ''' Read only in two places: as 対象期間終了 in the report conditions and as the end of the
    ''' certificate query in Get社福軽減データ. The month loops do not consult it and stop after tsukisu
    ''' months.
    ''' </summary>
    Private kikanTo As Date
    ''' <summary>
    ''' Handed to the report sections under the 集計日 key. No figure in this class is computed from
    ''' it.
    ''' </summary>
    Private shukeibi As Date
    ''' <summary>
    ''' Upper bound of every month loop in both reports, and the value passed to the reports as 月数.
    ''' In the revenue report it also indexes the D and K arrays directly, and those arrays run from
    ''' 0 to 13.
    ''' </summary>
    Private tsukisu As Integer

    ''' <summary>
    ''' Identifies one invoice by user, target month and invoice ID. It is used only as a value in
    ''' List.Contains, which compares all three fields.
    ''' </summary>
    Friend Structure 請求書Key
        Dim FK_利用者 As String
        Dim 対象年月 As Integer
        Dim 請求書ID As Integer
    End Structure


    ''' <summary>
    ''' Set before the dialog is shown so the parent is hidden while this dialog is open. When left
    ''' unset, no form is hidden or shown.
    ''' </summary>
    Public Sub SetParentForm(ByVal fm As Form)

        parentFM = fm

    End Sub

    ''' <summary>
    ''' Pairs a care level with the date it was looked up for, and is the return value of
    ''' Get最終利用日介護度. 基準日 starts as New Date. When isNullDate reports that value, no insurance lookup
    ''' is made and 要介護度 is returned as an empty string.
    ''' </summary>
    Friend Structure 要介護度Data
        Dim 要介護度 As String
        Dim 基準日 As Date
    End Structure


    ''' <summary>
    ''' Only the codes listed count as the residential side. Any other code, including "99" and an
    ''' empty one, is treated as the short-stay side.
    ''' </summary>
    Private Function Is入所系(ByVal サービス種類 As String) As Boolean

        ' Select Case compares the strings exactly. A code with padding, an extra leading zero or
        ' a different character width does not match, so its row is treated as short-stay.
        Select Case サービス種類
            Case "51", "52", "53", "54", "55", "32", "37", "33", "35", "36"

                Return True
        End Select

        Return False

    End Function

    ''' <summary>
    ''' Must be called before either report button. Until then tsukisu stays 0, the month loops run
    ''' no times and every figure stays at zero.
    ''' </summary>
    Public Sub SetPrintParameter(ByVal fromDate As Date, ByVal toDate As Date, ByVal shukeiDate As Date)

        ' The values are stored as given. Nothing checks that fromDate is a month's first day or
        ' that it comes before toDate. When toDate plus one day is not after fromDate, tsukisu is
        ' zero or negative, and both reports produce rows with no monthly figures.
        kikanFrom = fromDate
        kikanTo = toDate
        ' Number of months in the period. It is measured up to the day after toDate, so a period
        ' ending on a month's last day counts that month in full. Example: 2023/04/01 to
        ' 2024/03/31 is measured to 2024/04/01, which gives 12. Both report tables define monthly
        ' columns 1 to 12 only, so the period must not span more than twelve months.
        tsukisu = DateDiff(DateInterval.Month, fromDate, DateAdd(DateInterval.Day, 1, toDate))
        shukeibi = shukeiDate

    End Sub

    ''' <summary>
    ''' Hides the parent while this dialog is open. The FormClosed handler shows it again, including
    ''' after Cancel.
    ''' </summary>
    Private Sub d年次報告資料印刷_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Not IsNothing(parentFM) Then
            parentFM.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' FormClosed is raised however the form closes, including through the title-bar close box. The
    ''' parent is therefore made visible again on every exit path, not only after a button.
    ''' </summary>
    Private Sub d年次報告資料印刷_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        If Not IsNothing(parentFM) Then
            parentFM.Visible = True
        End If

    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click

        Me.DialogResult = DialogResult.Cancel
        ' Close is called as well as setting DialogResult, so the button also ends the form when
        ' it was opened with Show. With Show, setting DialogResult alone does not close the form.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Usage trend table. Residential and short-stay rows hold head counts, movements, care-level
    ''' and stage counts and user-days per month. A second table holds head counts for residential,
    ''' short-stay and non-insurance users.
    ''' </summary>
    Private Sub BtnRiyoJokyo_Click(sender As Object, e As EventArgs) Handles BtnRiyoJokyo.Click

        ' Only Get出力条件 is read from this dialog, and only after it returns OK. A new instance is
        ' created on every click.
        Dim fm As New d利用状況推移表
        Dim fromD As Date
        Dim toD As Date
        Dim dr As DataRow
        Dim index As Integer
        Dim cr As cCashRiyosya
        Dim t_利用実人数_要介護４ As Integer
        Dim t_利用実人数_要介護５ As Integer
        Dim t_利用実人数_第一段階 As Integer
        Dim t_利用実人数_第二段階 As Integer
        Dim t_利用実人数_第三段階 As Integer
        Dim t_利用実人数_第四段階 As Integer

        Dim 真偽 As Boolean
        Dim c請求書Key As 請求書Key
        ' Month column number for the current row. Visual Basic names are case-insensitive, so
        ' this local also hides the Len function inside this method, and Len cannot be called
        ' here.
        Dim len As Integer
        ' Number of stays admitted, or discharged, within the month for one user. Unlike the head
        ' counts, it can be greater than 1.
        Dim len2 As Integer

        ' Seen lists for the two sides, rebuilt each month. The side comes from each row's service
        ' type, so one user can be in both lists in the same month and is counted once on each
        ' side. Contains on a List is a linear search, so each test takes longer as more users are
        ' seen.
        Dim lst入所中利用者 As List(Of String)
        Dim lst短期中利用者 As List(Of String)

        ' Seen list used only for the 保険外 head count. It is independent of the two side lists. A
        ' user with an insurance invoice and a separate 保険外 invoice of another ID is therefore
        ' counted both on a side and under その他 in the same month.
        Dim lst介護度データ利用者 As List(Of String)

        ' Collects the keys of care-insurance invoices that passed the filters; after its reset,
        ' it holds the keys of prior-year care-insurance invoices. lst月中退所Key入所 collects
        ' over-30-days invoice keys. Neither list holds admission or discharge data.
        Dim lst月中入所Key入所 As List(Of 請求書Key)
        Dim lst月中退所Key入所 As List(Of 請求書Key)

        Dim dt As DataTable

        Dim drt As DataRow
        Dim drs As DataRow
        Dim drK As DataRow

        Dim sc As Date

        Dim dt対象月 As cデータ_売上データ
        Dim dt前年月 As cデータ_売上データ

        ' Receives only the sections that will be previewed. If it is empty, the no-data message
        ' is shown instead of the preview.
        Dim lstReportSection As List(Of GrapeCity.ActiveReports.SectionReport)

        Dim Sec入所系 As GrapeCity.ActiveReports.SectionReport
        Dim Sec短期 As GrapeCity.ActiveReports.SectionReport
        Dim SecK As GrapeCity.ActiveReports.SectionReport

        Dim printer As FcReports.c印刷プレビューActiveReports_余白設定なし

        Dim Data入所 As DataView
        Dim Data短期 As DataView
        Dim DataK As DataView

        Dim 出力_入所 As Boolean
        Dim 出力_短期 As Boolean
        Dim 出力_その他 As Boolean

        Dim K入所定員 As Integer
        Dim K短期定員 As Integer

        Dim kフラグ外泊含む As Boolean
        Dim kフラグ無効含む As Boolean
        Dim kフラグ申請中含む As Boolean

        ' Outing days of one prior-year row, or 0 when outing days are excluded. It is reassigned
        ' on every prior-year row before it is added, so no value carries over from the previous
        ' row.
        Dim in_jissu_count As Integer
        Dim p1_daycount As Integer
        Dim p2_daycount As Integer
        Dim p3_daycount As Integer
        Dim p4_daycount As Integer

        ' 2019.07.08
        Dim p_ys1_daycount As Integer
        Dim p_ys2_daycount As Integer


        ' Cancelling the condition dialog leaves nothing built and nothing shown.
        If fm.ShowDialog <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim hash As Hashtable

        ' This same Hashtable is later extended with the period keys and passed to every report
        ' constructor. The sections therefore read both the dialog's choices and the period from
        ' one object.
        hash = fm.Get出力条件

        ' Hashtable values are converted by late binding. A key the dialog did not set reads as
        ' Nothing, which becomes False or 0.
        出力_入所 = hash("入所")
        出力_短期 = hash("短期")
        出力_その他 = hash("その他")

        K入所定員 = hash("入所定員")
        K短期定員 = hash("短期定員")

        kフラグ外泊含む = hash("外泊含む")
        kフラグ無効含む = hash("無効含む")
        kフラグ申請中含む = hash("申請中含む")


        '-----------------------------
        '     テーブルへの追加
        '-----------------------------

        dt = New DataTable
        ' Month n gets 31 columns whose names end in n, so the table holds 1 + 12 × 31 + 28 = 401
        ' columns. Care-level and stage columns put an underscore before the month number, as in
        ' 利用実人数_要介護１_3, while the plain counts do not, as in 利用実人数3. Every read and write below
        ' must use the same spelling, because DataRow throws ArgumentException for a column name
        ' that does not exist.
        With dt.Columns

            ' The only column the DataViews filter on: 1 marks the residential row and 2 the
            ' short-stay row.
            .Add("入所短期区分", GetType(Integer))

            For index = 1 To 12

                .Add("請求年月" & index.ToString, GetType(Date))
                .Add("月初時の在籍人数" & index.ToString, GetType(Integer))
                .Add("月中入所人数" & index.ToString, GetType(Integer))
                .Add("月中退所人数" & index.ToString, GetType(Integer))
                .Add("月末時の在籍人数" & index.ToString, GetType(Integer))
                .Add("利用実人数" & index.ToString, GetType(Integer))
                .Add("利用実人数_要介護１_" & index.ToString, GetType(Integer))
                .Add("利用実人数_要介護２_" & index.ToString, GetType(Integer))
                .Add("利用実人数_要介護３_" & index.ToString, GetType(Integer))
                .Add("利用実人数_要介護４_" & index.ToString, GetType(Integer))
                .Add("利用実人数_要介護５_" & index.ToString, GetType(Integer))
                .Add("利用実人数_要支援１_" & index.ToString, GetType(Integer))   ' 2019.07.08
                .Add("利用実人数_要支援２_" & index.ToString, GetType(Integer))
                .Add("利用実人数_第一段階_" & index.ToString, GetType(Integer))
                .Add("利用実人数_第二段階_" & index.ToString, GetType(Integer))
                .Add("利用実人数_第三段階_" & index.ToString, GetType(Integer))
                .Add("利用実人数_第四段階_" & index.ToString, GetType(Integer))
                .Add("利用延べ人数" & index.ToString, GetType(Integer))
                .Add("前年利用延べ人数" & index.ToString, GetType(Integer))
                .Add("入院外泊日数" & index.ToString, GetType(Integer))
                .Add("利用延べ人数_要介護１_" & index.ToString, GetType(Integer))
                .Add("利用延べ人数_要介護２_" & index.ToString, GetType(Integer))
                .Add("利用延べ人数_要介護３_" & index.ToString, GetType(Integer))
                .Add("利用延べ人数_要介護４_" & index.ToString, GetType(Integer))
                .Add("利用延べ人数_要介護５_" & index.ToString, GetType(Integer))
                .Add("利用延べ人数_要支援１_" & index.ToString, GetType(Integer))
                .Add("利用延べ人数_要支援２_" & index.ToString, GetType(Integer))
                .Add("利用延べ人数_第一段階_" & index.ToString, GetType(Integer))
                .Add("利用延べ人数_第二段階_" & index.ToString, GetType(Integer))
                .Add("利用延べ人数_第三段階_" & index.ToString, GetType(Integer))
                .Add("利用延べ人数_第四段階_" & index.ToString, GetType(Integer))
            Next

            .Add("月中入所人数_合計", GetType(Integer))
            .Add("月中退所人数_合計", GetType(Integer))
            .Add("利用実人数_合計", GetType(Integer))
            .Add("利用実人数_要介護１_合計", GetType(Integer))
            .Add("利用実人数_要介護２_合計", GetType(Integer))
            .Add("利用実人数_要介護３_合計", GetType(Integer))
            .Add("利用実人数_要介護４_合計", GetType(Integer))
            .Add("利用実人数_要介護５_合計", GetType(Integer))
            .Add("利用実人数_要支援１_合計", GetType(Integer))   ' 2019.07.08
            .Add("利用実人数_要支援２_合計", GetType(Integer))
            .Add("利用実人数_第一段階_合計", GetType(Integer))
            .Add("利用実人数_第二段階_合計", GetType(Integer))
            .Add("利用実人数_第三段階_合計", GetType(Integer))
            .Add("利用実人数_第四段階_合計", GetType(Integer))
            .Add("利用延べ人数_合計", GetType(Integer))
            .Add("前年利用延べ人数_合計", GetType(Integer))
            .Add("入院外泊日数_合計", GetType(Integer))
            .Add("利用延べ人数_要介護１_合計", GetType(Integer))
            .Add("利用延べ人数_要介護２_合計", GetType(Integer))
            .Add("利用延べ人数_要介護３_合計", GetType(Integer))
            .Add("利用延べ人数_要介護４_合計", GetType(Integer))
            .Add("利用延べ人数_要介護５_合計", GetType(Integer))
            .Add("利用延べ人数_要支援１_合計", GetType(Integer))
            .Add("利用延べ人数_要支援２_合計", GetType(Integer))
            .Add("利用延べ人数_第一段階_合計", GetType(Integer))
            .Add("利用延べ人数_第二段階_合計", GetType(Integer))
            .Add("利用延べ人数_第三段階_合計", GetType(Integer))
            .Add("利用延べ人数_第四段階_合計", GetType(Integer))

        End With

        ' NewRow returns detached rows whose columns start as DBNull. They are filled while still
        ' detached and are added to dt only after every month has been processed.
        drt = dt.NewRow
        drs = dt.NewRow

        drt("入所短期区分") = 1
        drs("入所短期区分") = 2

        ' Table of head counts only. Its 27 columns are the side, a label, twelve pairs of month
        ' date and count, and a total. Its rows feed the その他 section.
        Dim dt_actual As New DataTable

        With dt_actual.Columns
            .Add("入所短期区分", GetType(Integer))
            .Add("名称", GetType(String))

            For index = 1 To 12

                .Add("請求年月" & index.ToString, GetType(Date))
                .Add("利用実人数" & index.ToString, GetType(Integer))

            Next

            .Add("利用実人数_合計", GetType(Integer))

        End With

        Dim dr_入所 As DataRow
        Dim dr_短期 As DataRow
        Dim dr_other As DataRow

        ' Three detached rows, one per side plus the 保険外 row. They are filled in the same month
        ' loop as drt and drs.
        dr_入所 = dt_actual.NewRow
        dr_短期 = dt_actual.NewRow
        dr_other = dt_actual.NewRow

        dr_入所("入所短期区分") = 1
        dr_短期("入所短期区分") = 2
        ' 99 marks the 保険外 row. Only the 保険外 loop writes to this row; the care-insurance and
        ' over-30-days loops never do.
        dr_other("入所短期区分") = 99

        ' The residential head-count label depends on the edition.
        If fc.Is特養版 OrElse
            fc.Is老健版 OrElse
            fc.Is介護医療院版 Then
            dr_入所("名称") = "利用実人数（入所）"
        Else
            dr_入所("名称") = "利用実人数（入居）"
        End If
        dr_短期("名称") = "利用実人数（ショート）"
        dr_other("名称") = "利用実人数（その他保険外）"


        Dim sum_in_jissu_count As Integer = 0


        ' dr is only a reference to drt or drs, so the assignments through it zero those rows. The
        ' later increments then find a 0 in every used month column and in every total.
        For index = 1 To 2

            If index = 1 Then
                dr = drt
            Else
                dr = drs
            End If

            ' Only columns 1 to tsukisu are zeroed. Later monthly columns of these rows stay
            ' DBNull.
            For index1 = 1 To tsukisu

                dr("月初時の在籍人数" & index1.ToString) = 0
                dr("月中入所人数" & index1.ToString) = 0
                dr("月中退所人数" & index1.ToString) = 0
                dr("月末時の在籍人数" & index1.ToString) = 0
                dr("利用実人数" & index1.ToString) = 0
                dr("利用実人数_要介護１_" & index1.ToString) = 0
                dr("利用実人数_要介護２_" & index1.ToString) = 0
                dr("利用実人数_要介護３_" & index1.ToString) = 0
                dr("利用実人数_要介護４_" & index1.ToString) = 0
                dr("利用実人数_要介護５_" & index1.ToString) = 0
                dr("利用実人数_要支援１_" & index1.ToString) = 0     '2019.07.08
                dr("利用実人数_要支援２_" & index1.ToString) = 0
                dr("利用実人数_第一段階_" & index1.ToString) = 0
                dr("利用実人数_第二段階_" & index1.ToString) = 0
                dr("利用実人数_第三段階_" & index1.ToString) = 0
                dr("利用実人数_第四段階_" & index1.ToString) = 0
                dr("利用延べ人数" & index1.ToString) = 0
                dr("前年利用延べ人数" & index1.ToString) = 0
                dr("入院外泊日数" & index1.ToString) = 0
                dr("利用延べ人数_要介護１_" & index1.ToString) = 0
                dr("利用延べ人数_要介護２_" & index1.ToString) = 0
                dr("利用延べ人数_要介護３_" & index1.ToString) = 0
                dr("利用延べ人数_要介護４_" & index1.ToString) = 0
                dr("利用延べ人数_要介護５_" & index1.ToString) = 0
                dr("利用延べ人数_要支援１_" & index1.ToString) = 0
                dr("利用延べ人数_要支援２_" & index1.ToString) = 0
                dr("利用延べ人数_第一段階_" & index1.ToString) = 0
                dr("利用延べ人数_第二段階_" & index1.ToString) = 0
                dr("利用延べ人数_第三段階_" & index1.ToString) = 0
                dr("利用延べ人数_第四段階_" & index1.ToString) = 0

            Next

            ' The totals are zeroed once per row, outside the month loop, because they accumulate
            ' over every month of the period.
            dr("月中入所人数_合計") = 0
            dr("月中退所人数_合計") = 0
            dr("利用実人数_合計") = 0
            dr("利用実人数_要介護１_合計") = 0
            dr("利用実人数_要介護２_合計") = 0
            dr("利用実人数_要介護３_合計") = 0
            dr("利用実人数_要介護４_合計") = 0
            dr("利用実人数_要介護５_合計") = 0
            dr("利用実人数_要支援１_合計") = 0   ' 2019.07.08
            dr("利用実人数_要支援２_合計") = 0
            dr("利用実人数_第一段階_合計") = 0
            dr("利用実人数_第二段階_合計") = 0
            dr("利用実人数_第三段階_合計") = 0
            dr("利用実人数_第四段階_合計") = 0
            dr("利用延べ人数_合計") = 0
            dr("前年利用延べ人数_合計") = 0
            dr("入院外泊日数_合計") = 0
            dr("利用延べ人数_要介護１_合計") = 0
            dr("利用延べ人数_要介護２_合計") = 0
            dr("利用延べ人数_要介護３_合計") = 0
            dr("利用延べ人数_要介護４_合計") = 0
            dr("利用延べ人数_要介護５_合計") = 0
            dr("利用延べ人数_要支援１_合計") = 0
            dr("利用延べ人数_要支援２_合計") = 0
            dr("利用延べ人数_第一段階_合計") = 0
            dr("利用延べ人数_第二段階_合計") = 0
            dr("利用延べ人数_第三段階_合計") = 0
            dr("利用延べ人数_第四段階_合計") = 0

        Next


        ' Picks each of the three dt_actual rows in turn. Case Else handles index 3, the 保険外 row.
        For index = 1 To 3

            Select Case index

                Case 1
                    drK = dr_入所

                Case 2
                    drK = dr_短期

                Case Else
                    drK = dr_other

            End Select

            ' All twelve columns are zeroed here regardless of tsukisu, unlike the rows of dt.
            For index1 = 1 To 12

                drK("利用実人数" & index1.ToString) = 0

            Next

            drK("利用実人数_合計") = 0

        Next

        ' One pass per month of the period. Example: with kikanFrom on April 1 and tsukisu 12,
        ' index12 = 1 gives fromD April 1 and index12 = 12 gives March 1 of the next year, and toD
        ' is one year before each.
        For index12 = 1 To tsukisu

            ' fromD is both the dictionary key for the month and the date written into every 請求年月
            ' column of that month. toD is reused here as the prior-year key and has nothing to do
            ' with kikanTo.
            fromD = DateAdd(DateInterval.Month, index12 - 1, kikanFrom)
            ' The same month one year earlier, used as the key for the prior-year data.
            toD = DateAdd(DateInterval.Year, -1, fromD)

            ' Lookups use exact Date keys. A month with no aggregated data leaves dt対象月 as
            ' Nothing, and its columns keep the zeros set above.
            If c売上データ集計.dc売上データ.ContainsKey(fromD) Then

                dt対象月 = c売上データ集計.dc売上データ.Item(fromD)

            Else

                dt対象月 = Nothing

            End If

            If c売上データ集計.dc売上データ.ContainsKey(toD) Then

                dt前年月 = c売上データ集計.dc売上データ.Item(toD)

            Else

                dt前年月 = Nothing

            End If

            ' 請求年月 is written for every month of the period, even when dc売上データ holds nothing for
            ' that month. Each used month column is therefore labelled while its counts stay zero.
            drt.Item("請求年月" & index12.ToString) = fromD
            drs.Item("請求年月" & index12.ToString) = fromD
            dr_入所.Item("請求年月" & index12.ToString) = fromD
            dr_短期.Item("請求年月" & index12.ToString) = fromD
            dr_other.Item("請求年月" & index12.ToString) = fromD

            ' These lists are rebuilt for every month, so a user is counted once per month. The
            ' _合計 head counts are the sum of the monthly counts: a user present in three months
            ' adds 3, not 1.
            lst入所中利用者 = New List(Of String)
            lst短期中利用者 = New List(Of String)
            lst介護度データ利用者 = New List(Of String)

            lst月中入所Key入所 = New List(Of 請求書Key)
            lst月中退所Key入所 = New List(Of 請求書Key)

            If Not IsNothing(dt対象月) Then

                ' Rows are processed in list order. The first row of a user on a side decides
                ' which care level and stage that user is counted under for the month, because
                ' later rows of the same user skip those counts.
                For Each row介護保険 In dt対象月.利用者請求書_売上データ_介護保険合計_リスト

                    ' With the option off, only rows whose 有効フラグ is exactly "1" are counted.
                    If kフラグ無効含む = False AndAlso
                   row介護保険.有効フラグ.Equals("1") = False Then
                        Continue For        ' 2008.08.08
                    End If

                    ' With the option off, rows whose 申請区分 lies numerically between 切替申請 and 訂正申請,
                    ' both ends included, are skipped. Any enum member whose value falls inside
                    ' that range is excluded in the same way.
                    If kフラグ申請中含む = False AndAlso
                        fc.ToInt(row介護保険.申請区分, False) >= enMst請求書区分.切替申請 AndAlso
                        fc.ToInt(row介護保険.申請区分, False) <= enMst請求書区分.訂正申請 Then
                        '2019/06/13
                        Continue For
                    End If

                    ' c請求書Key is one Structure variable reused for every row. List.Add stores a
                    ' copy, so overwriting its fields for the next row does not change keys
                    ' already in the list.
                    c請求書Key.FK_利用者 = row介護保険.FK_利用者
                    c請求書Key.対象年月 = row介護保険.対象年月
                    c請求書Key.請求書ID = row介護保険.請求書ID

                    ' Keys of every care-insurance invoice that passed the filters are collected
                    ' here. The over-30-days loop skips invoices already in this list, and the 保険外
                    ' loop skips invoices in either list, so no invoice is counted by two loops.
                    ' 請求書Key is a Structure, so Contains compares all three fields by value.
                    If lst月中入所Key入所.Contains(c請求書Key) = False Then
                        lst月中入所Key入所.Add(c請求書Key)
                    End If

                    ' cr supplies the stay history for the month-start, in-month and month-end
                    ' tests further down.
                    cr = mCashManager.Get利用者情報(row介護保険.FK_利用者)
                    ' Column suffix for the current month, always equal to index12. Example:
                    ' kikanFrom 2023/04/01 and fromD 2023/06/01 differ by 2 months, so the figures
                    ' go to column 3.
                    len = DateDiff(DateInterval.Month, kikanFrom, fromD) + 1
                    If Is入所系(row介護保険.サービス種類) Then

                        dr = drt
                        drK = dr_入所

                        真偽 = lst入所中利用者.Contains(row介護保険.FK_利用者)

                    Else

                        dr = drs
                        drK = dr_短期

                        真偽 = lst短期中利用者.Contains(row介護保険.FK_利用者)

                    End If

                    ' 真偽 is True when this user already has a counted invoice of the same side
                    ' this month. Head counts, care-level and stage counts and the month-start,
                    ' in-month and month-end checks therefore run once per user per month. The day
                    ' totals further down are added for every invoice row.
                    If 真偽 = False Then

                        ' Only residential rows get the enrolment-movement figures. Short-stay
                        ' rows go straight to the head counts below.
                        If Is入所系(row介護保険.サービス種類) Then

                            sc = fc.d日付関係.月初(fromD)

                            ' Month-start enrolment is tested on the last day of the previous
                            ' month. A user admitted on the 1st is therefore not in the
                            ' month-start count and is counted as an in-month admission instead.
                            Dim 日付 = DateAdd(DateInterval.Day, -1, sc)

                            真偽 = Is入所中(cr, 日付)

                            If 真偽 Then
                                dr("月初時の在籍人数" & len.ToString) = NJGetInt(dr, "月初時の在籍人数" & len.ToString) + 1
                            End If

                            真偽 = Is月中入所(cr, sc)
                            If 真偽 = True Then

                                ' Every stay whose admission date falls in the month is added. A
                                ' user admitted twice in one month adds 2 to the admissions while
                                ' still adding only 1 to the head count.
                                len2 = Get月中入所回数(cr, sc)
                                dr("月中入所人数" & len.ToString) = NJGetInt(dr, "月中入所人数" & len.ToString) + len2
                                dr("月中入所人数_合計") = NJGetInt(dr, "月中入所人数_合計") + len2

                            End If

                            真偽 = Is月中退所(cr, sc)
                            If 真偽 = True Then

                                len2 = Get月中退所回数(cr, sc)
                                dr("月中退所人数" & len.ToString) = NJGetInt(dr, "月中退所人数" & len.ToString) + len2
                                dr("月中退所人数_合計") = NJGetInt(dr, "月中退所人数_合計") + len2

                            End If

                            ' Month end uses the strict form of Is入所中, so a user discharged on the
                            ' last day of the month is not counted as enrolled at month end.
                            sc = fc.d日付関係.月末(fromD)

                            真偽 = Is入所中(cr, sc, True)

                            If 真偽 Then
                                dr("月末時の在籍人数" & len.ToString) = NJGetInt(dr, "月末時の在籍人数" & len.ToString) + 1
                            End If

                        End If

                        ' These head counts apply to both sides. Only the month-start, movement
                        ' and month-end figures above are residential-only.
                        dr("利用実人数" & len.ToString) = NJGetInt(dr, "利用実人数" & len.ToString) + 1
                        dr("利用実人数_合計") = NJGetInt(dr, "利用実人数_合計") + 1

                        ' drK is the dt_actual row for the same side and is incremented together
                        ' with dr in both loops. Its monthly head count therefore equals 利用実人数 of
                        ' the matching dt row for that month.
                        drK("利用実人数" & len.ToString) = NJGetInt(drK, "利用実人数" & len.ToString) + 1
                        drK("利用実人数_合計") = NJGetInt(drK, "利用実人数_合計") + 1

                        ' A care level outside these seven values still adds to 利用実人数 but to no
                        ' care-level column. The care-level columns can therefore sum to less than
                        ' the head count.
                        Select Case row介護保険.要介護度

                            Case "要介護１"
                                dr("利用実人数_要介護１_" & len.ToString) = NJGetInt(dr, "利用実人数_要介護１_" & len.ToString) + 1
                                dr("利用実人数_要介護１_合計") = NJGetInt(dr, "利用実人数_要介護１_合計") + 1

                            Case "要介護２"
                                dr("利用実人数_要介護２_" & len.ToString) = NJGetInt(dr, "利用実人数_要介護２_" & len.ToString) + 1
                                dr("利用実人数_要介護２_合計") = NJGetInt(dr, "利用実人数_要介護２_合計") + 1

                            Case "要介護３"
                                dr("利用実人数_要介護３_" & len.ToString) = NJGetInt(dr, "利用実人数_要介護３_" & len.ToString) + 1
                                dr("利用実人数_要介護３_合計") = NJGetInt(dr, "利用実人数_要介護３_合計") + 1

                            Case "要介護４"
                                dr("利用実人数_要介護４_" & len.ToString) = NJGetInt(dr, "利用実人数_要介護４_" & len.ToString) + 1
                                dr("利用実人数_要介護４_合計") = NJGetInt(dr, "利用実人数_要介護４_合計") + 1

                            Case "要介護５"
                                dr("利用実人数_要介護５_" & len.ToString) = NJGetInt(dr, "利用実人数_要介護５_" & len.ToString) + 1
                                dr("利用実人数_要介護５_合計") = NJGetInt(dr, "利用実人数_要介護５_合計") + 1
                            Case "要支援１"
                                dr("利用実人数_要支援１_" & len.ToString) = NJGetInt(dr, "利用実人数_要支援１_" & len.ToString) + 1
                                dr("利用実人数_要支援１_合計") = NJGetInt(dr, "利用実人数_要支援１_合計") + 1
                            Case "要支援２"
                                dr("利用実人数_要支援２_" & len.ToString) = NJGetInt(dr, "利用実人数_要支援２_" & len.ToString) + 1
                                dr("利用実人数_要支援２_合計") = NJGetInt(dr, "利用実人数_要支援２_合計") + 1
                        End Select

                        ' A 被保険者番号 beginning with "H", in either case, is always counted as stage
                        ' 1, whatever 利用者負担段階 holds.
                        If StrConv(Mid(row介護保険.被保険者番号, 1, 1), VbStrConv.Uppercase) = "H" Then

                            dr("利用実人数_第一段階_" & len.ToString) = NJGetInt(dr, "利用実人数_第一段階_" & len.ToString) + 1
                            dr("利用実人数_第一段階_合計") = NJGetInt(dr, "利用実人数_第一段階_合計") + 1

                        Else

                            Select Case row介護保険.利用者負担段階

                                Case "第1段階"
                                    dr("利用実人数_第一段階_" & len.ToString) = NJGetInt(dr, "利用実人数_第一段階_" & len.ToString) + 1
                                    dr("利用実人数_第一段階_合計") = NJGetInt(dr, "利用実人数_第一段階_合計") + 1

                                Case "第2段階"
                                    dr("利用実人数_第二段階_" & len.ToString) = NJGetInt(dr, "利用実人数_第二段階_" & len.ToString) + 1
                                    dr("利用実人数_第二段階_合計") = NJGetInt(dr, "利用実人数_第二段階_合計") + 1

                                Case "第3段階"
                                    dr("利用実人数_第三段階_" & len.ToString) = NJGetInt(dr, "利用実人数_第三段階_" & len.ToString) + 1
                                    dr("利用実人数_第三段階_合計") = NJGetInt(dr, "利用実人数_第三段階_合計") + 1

                                ' Any stage value other than the three listed, including an empty
                                ' one, is counted as stage 4.
                                Case Else
                                    dr("利用実人数_第四段階_" & len.ToString) = NJGetInt(dr, "利用実人数_第四段階_" & len.ToString) + 1
                                    dr("利用実人数_第四段階_合計") = NJGetInt(dr, "利用実人数_第四段階_合計") + 1

                            End Select

                        End If
                        ' The user joins the side's seen list only after every count above has
                        ' run. Later rows of this user in the same month and side then skip the
                        ' whole counting block.
                        If Is入所系(row介護保険.サービス種類) Then
                            lst入所中利用者.Add(row介護保険.FK_利用者)
                        Else
                            lst短期中利用者.Add(row介護保険.FK_利用者)
                        End If


                    Else

                    End If

                    ' Every outing-day variable is assigned on every row, to zero when the option
                    ' is off, so values from the previous row never leak into this row's day
                    ' totals. The t_利用実人数_ variables hold outing days here, not head counts.
                    If kフラグ外泊含む = True Then

                        ' Pairing used in the day sums below: p1_daycount goes with the overall
                        ' day total, p2_daycount to p4_daycount with care levels 1 to 3, the two
                        ' p_ys values with the two support levels, and the t_ variables with care
                        ' levels 4 and 5 and the four stages.
                        p1_daycount = row介護保険.外泊日数
                        p2_daycount = row介護保険.外泊日数_要介護１
                        p3_daycount = row介護保険.外泊日数_要介護２
                        '2019.07.08
                        p_ys1_daycount = row介護保険.外泊日数_要支援１
                        p_ys2_daycount = row介護保険.外泊日数_要支援２

                        p4_daycount = row介護保険.外泊日数_要介護３
                        t_利用実人数_要介護４ = row介護保険.外泊日数_要介護４
                        t_利用実人数_要介護５ = row介護保険.外泊日数_要介護５


                        t_利用実人数_第一段階 = row介護保険.外泊日数_第１段階
                        t_利用実人数_第二段階 = row介護保険.外泊日数_第２段階
                        t_利用実人数_第三段階 = row介護保険.外泊日数_第３段階
                        t_利用実人数_第四段階 = row介護保険.外泊日数_第４段階
                    Else
                        p1_daycount = 0
                        p2_daycount = 0
                        p3_daycount = 0
                        '2019.07.08
                        p_ys1_daycount = 0
                        p_ys2_daycount = 0

                        p4_daycount = 0
                        t_利用実人数_要介護４ = 0
                        t_利用実人数_要介護５ = 0


                        t_利用実人数_第一段階 = 0
                        t_利用実人数_第二段階 = 0
                        t_利用実人数_第三段階 = 0
                        t_利用実人数_第四段階 = 0
                    End If

                    ' User-days are 実日数 plus, when the option is on, the matching outing days.
                    ' They are added for every row, including rows of users already counted this
                    ' month.
                    dr("利用延べ人数" & len.ToString) = NJGetInt(dr, "利用延べ人数" & len.ToString) + row介護保険.実日数 + p1_daycount
                    dr("利用延べ人数_合計") = NJGetInt(dr, "利用延べ人数_合計") + row介護保険.実日数 + p1_daycount
                    dr("利用延べ人数_要介護１_" & len.ToString) = NJGetInt(dr, "利用延べ人数_要介護１_" & len.ToString) + row介護保険.実日数_要介護１ + p2_daycount
                    dr("利用延べ人数_要介護２_" & len.ToString) = NJGetInt(dr, "利用延べ人数_要介護２_" & len.ToString) + row介護保険.実日数_要介護２ + p3_daycount
                    dr("利用延べ人数_要介護３_" & len.ToString) = NJGetInt(dr, "利用延べ人数_要介護３_" & len.ToString) + row介護保険.実日数_要介護３ + p4_daycount
                    dr("利用延べ人数_要介護４_" & len.ToString) = NJGetInt(dr, "利用延べ人数_要介護４_" & len.ToString) + row介護保険.実日数_要介護４ + t_利用実人数_要介護４
                    dr("利用延べ人数_要介護５_" & len.ToString) = NJGetInt(dr, "利用延べ人数_要介護５_" & len.ToString) + row介護保険.実日数_要介護５ + t_利用実人数_要介護５
                    '2019.07.08
                    dr("利用延べ人数_要支援１_" & len.ToString) = NJGetInt(dr, "利用延べ人数_要支援１_" & len.ToString) + row介護保険.実日数_要支援１ + p_ys1_daycount
                    dr("利用延べ人数_要支援２_" & len.ToString) = NJGetInt(dr, "利用延べ人数_要支援２_" & len.ToString) + row介護保険.実日数_要支援２ + p_ys2_daycount

                    dr("利用延べ人数_要介護１_合計") = NJGetInt(dr, "利用延べ人数_要介護１_合計") + row介護保険.実日数_要介護１ + p2_daycount
                    dr("利用延べ人数_要介護２_合計") = NJGetInt(dr, "利用延べ人数_要介護２_合計") + row介護保険.実日数_要介護２ + p3_daycount
                    dr("利用延べ人数_要介護３_合計") = NJGetInt(dr, "利用延べ人数_要介護３_合計") + row介護保険.実日数_要介護３ + p4_daycount
                    dr("利用延べ人数_要介護４_合計") = NJGetInt(dr, "利用延べ人数_要介護４_合計") + row介護保険.実日数_要介護４ + t_利用実人数_要介護４
                    dr("利用延べ人数_要介護５_合計") = NJGetInt(dr, "利用延べ人数_要介護５_合計") + row介護保険.実日数_要介護５ + t_利用実人数_要介護５
                    dr("利用延べ人数_要支援１_合計") = NJGetInt(dr, "利用延べ人数_要支援１_合計") + row介護保険.実日数_要支援１ + p_ys1_daycount
                    dr("利用延べ人数_要支援２_合計") = NJGetInt(dr, "利用延べ人数_要支援２_合計") + row介護保険.実日数_要支援２ + p_ys2_daycount

                    dr("利用延べ人数_第一段階_" & len.ToString) = NJGetInt(dr, "利用延べ人数_第一段階_" & len.ToString) + row介護保険.実日数_第１段階 + t_利用実人数_第一段階
                    dr("利用延べ人数_第二段階_" & len.ToString) = NJGetInt(dr, "利用延べ人数_第二段階_" & len.ToString) + row介護保険.実日数_第２段階 + t_利用実人数_第二段階
                    dr("利用延べ人数_第三段階_" & len.ToString) = NJGetInt(dr, "利用延べ人数_第三段階_" & len.ToString) + row介護保険.実日数_第３段階 + t_利用実人数_第三段階
                    dr("利用延べ人数_第四段階_" & len.ToString) = NJGetInt(dr, "利用延べ人数_第四段階_" & len.ToString) + row介護保険.実日数_第４段階 + t_利用実人数_第四段階


                    dr("利用延べ人数_第一段階_合計") = NJGetInt(dr, "利用延べ人数_第一段階_合計") + row介護保険.実日数_第１段階 + t_利用実人数_第一段階
                    dr("利用延べ人数_第二段階_合計") = NJGetInt(dr, "利用延べ人数_第二段階_合計") + row介護保険.実日数_第２段階 + t_利用実人数_第二段階
                    dr("利用延べ人数_第三段階_合計") = NJGetInt(dr, "利用延べ人数_第三段階_合計") + row介護保険.実日数_第３段階 + t_利用実人数_第三段階
                    dr("利用延べ人数_第四段階_合計") = NJGetInt(dr, "利用延べ人数_第四段階_合計") + row介護保険.実日数_第４段階 + t_利用実人数_第四段階

                    ' Hospital and outing days are recorded for residential services only, and
                    ' always in full. The 外泊含む option affects only the user-day totals above.
                    If Is入所系(row介護保険.サービス種類) Then

                        ' Added for every residential row rather than once per user. Two invoice
                        ' rows of one user in a month therefore add the outing days of both.
                        dr("入院外泊日数" & len.ToString) = NJGetInt(dr, "入院外泊日数" & len.ToString) + row介護保険.外泊日数
                        dr("入院外泊日数_合計") = NJGetInt(dr, "入院外泊日数_合計") + row介護保険.外泊日数

                    End If

                Next

                ' This loop runs after the care-insurance loop of the same month, so its key and
                ' seen-list checks see everything that loop recorded. Swapping the two loops would
                ' change which record counts a given invoice or user.
                For Each row短期30日超 In dt対象月.利用者請求書_売上データ_短期30日超_リスト

                    c請求書Key.FK_利用者 = row短期30日超.FK_利用者
                    c請求書Key.対象年月 = row短期30日超.対象年月
                    c請求書Key.請求書ID = row短期30日超.請求書ID

                    ' Invoices already taken from the care-insurance totals are dropped before any
                    ' other test, so their days and head counts are not added a second time.
                    If lst月中入所Key入所.Contains(c請求書Key) = True Then
                        Continue For        ' 2008.08.10
                    End If


                    ' Here the validity and pending tests come after the key test. An over-30-days
                    ' row whose invoice has a care-insurance total is therefore skipped whatever
                    ' its flags.
                    If kフラグ無効含む = False Then
                        If row短期30日超.有効フラグ.Equals("1") = False Then
                            Continue For        ' 2008.08.08
                        End If
                    End If

                    If kフラグ申請中含む = False AndAlso
                        fc.ToInt(row短期30日超.申請区分, False) >= enMst請求書区分.切替申請 AndAlso
                        fc.ToInt(row短期30日超.申請区分, False) <= enMst請求書区分.訂正申請 Then
                        '2019/06/13
                        Continue For
                    End If

                    ' Keys recorded here also let the 保険外 loop skip invoices handled by this loop.
                    If lst月中退所Key入所.Contains(c請求書Key) = False Then
                        lst月中退所Key入所.Add(c請求書Key)
                    End If

                    cr = mCashManager.Get利用者情報(row短期30日超.FK_利用者)
                    len = DateDiff(DateInterval.Month, kikanFrom, fromD) + 1

                    If Is入所系(row短期30日超.サービス種類) Then

                        dr = drt
                        drK = dr_入所

                        真偽 = lst入所中利用者.Contains(row短期30日超.FK_利用者)

                    Else

                        dr = drs
                        drK = dr_短期

                        真偽 = lst短期中利用者.Contains(row短期30日超.FK_利用者)

                    End If

                    ' Rows from this list never touch the month-start, in-month admission or
                    ' discharge, or month-end columns. Only head counts, care-level and stage
                    ' counts and days are added.
                    If 真偽 = False Then

                        ' The rule is the same per-user, per-side rule as in the care-insurance
                        ' loop, with the same seen lists. A user already counted on this side from
                        ' another invoice this month is not counted again here.
                        dr("利用実人数" & len.ToString) = NJGetInt(dr, "利用実人数" & len.ToString) + 1
                        dr("利用実人数_合計") = NJGetInt(dr, "利用実人数_合計") + 1

                        drK("利用実人数" & len.ToString) = NJGetInt(drK, "利用実人数" & len.ToString) + 1
                        drK("利用実人数_合計") = NJGetInt(drK, "利用実人数_合計") + 1

                        Select Case row短期30日超.要介護度

                            Case "要介護１"
                                dr("利用実人数_要介護１_" & len.ToString) = NJGetInt(dr, "利用実人数_要介護１_" & len.ToString) + 1
                                dr("利用実人数_要介護１_合計") = NJGetInt(dr, "利用実人数_要介護１_合計") + 1

                            Case "要介護２"
                                dr("利用実人数_要介護２_" & len.ToString) = NJGetInt(dr, "利用実人数_要介護２_" & len.ToString) + 1
                                dr("利用実人数_要介護２_合計") = NJGetInt(dr, "利用実人数_要介護２_合計") + 1

                            Case "要介護３"
                                dr("利用実人数_要介護３_" & len.ToString) = NJGetInt(dr, "利用実人数_要介護３_" & len.ToString) + 1
                                dr("利用実人数_要介護３_合計") = NJGetInt(dr, "利用実人数_要介護３_合計") + 1

                            Case "要介護４"
                                dr("利用実人数_要介護４_" & len.ToString) = NJGetInt(dr, "利用実人数_要介護４_" & len.ToString) + 1
                                dr("利用実人数_要介護４_合計") = NJGetInt(dr, "利用実人数_要介護４_合計") + 1

                            Case "要介護５"
                                dr("利用実人数_要介護５_" & len.ToString) = NJGetInt(dr, "利用実人数_要介護５_" & len.ToString) + 1
                                dr("利用実人数_要介護５_合計") = NJGetInt(dr, "利用実人数_要介護５_合計") + 1
                            Case "要支援１"
                                dr("利用実人数_要支援１_" & len.ToString) = NJGetInt(dr, "利用実人数_要支援１_" & len.ToString) + 1
                                dr("利用実人数_要支援１_合計") = NJGetInt(dr, "利用実人数_要支援１_合計") + 1
                            Case "要支援２"
                                dr("利用実人数_要支援２_" & len.ToString) = NJGetInt(dr, "利用実人数_要支援２_" & len.ToString) + 1
                                dr("利用実人数_要支援２_合計") = NJGetInt(dr, "利用実人数_要支援２_合計") + 1

                        End Select

                        If StrConv(Mid(row短期30日超.被保険者番号, 1, 1), VbStrConv.Uppercase) = "H" Then

                            dr("利用実人数_第一段階_" & len.ToString) = NJGetInt(dr, "利用実人数_第一段階_" & len.ToString) + 1
                            dr("利用実人数_第一段階_合計") = NJGetInt(dr, "利用実人数_第一段階_合計") + 1

                        Else

                            Select Case row短期30日超.利用者負担段階

                                Case "第1段階"
                                    dr("利用実人数_第一段階_" & len.ToString) = NJGetInt(dr, "利用実人数_第一段階_" & len.ToString) + 1
                                    dr("利用実人数_第一段階_合計") = NJGetInt(dr, "利用実人数_第一段階_合計") + 1

                                Case "第2段階"
                                    dr("利用実人数_第二段階_" & len.ToString) = NJGetInt(dr, "利用実人数_第二段階_" & len.ToString) + 1
                                    dr("利用実人数_第二段階_合計") = NJGetInt(dr, "利用実人数_第二段階_合計") + 1

                                Case "第3段階"
                                    dr("利用実人数_第三段階_" & len.ToString) = NJGetInt(dr, "利用実人数_第三段階_" & len.ToString) + 1
                                    dr("利用実人数_第三段階_合計") = NJGetInt(dr, "利用実人数_第三段階_合計") + 1

                                Case Else
                                    dr("利用実人数_第四段階_" & len.ToString) = NJGetInt(dr, "利用実人数_第四段階_" & len.ToString) + 1
                                    dr("利用実人数_第四段階_合計") = NJGetInt(dr, "利用実人数_第四段階_合計") + 1

                            End Select

                        End If

                        If Is入所系(row短期30日超.サービス種類) Then
                            lst入所中利用者.Add(row短期30日超.FK_利用者)
                        Else
                            lst短期中利用者.Add(row短期30日超.FK_利用者)
                        End If

                    Else

                    End If

                    ' Same reset rule as in the care-insurance loop: every outing variable is
                    ' assigned on every row, to zero when outing days are excluded.
                    If kフラグ外泊含む = True Then

                        p1_daycount = row短期30日超.外泊日数
                        p2_daycount = row短期30日超.外泊日数_要介護１
                        p3_daycount = row短期30日超.外泊日数_要介護２
                        p_ys1_daycount = row短期30日超.外泊日数_要支援１
                        p_ys2_daycount = row短期30日超.外泊日数_要支援２


                        p4_daycount = row短期30日超.外泊日数_要介護３
                        t_利用実人数_要介護４ = row短期30日超.外泊日数_要介護４
                        t_利用実人数_要介護５ = row短期30日超.外泊日数_要介護５


                        t_利用実人数_第一段階 = row短期30日超.外泊日数_第１段階
                        t_利用実人数_第二段階 = row短期30日超.外泊日数_第２段階
                        t_利用実人数_第三段階 = row短期30日超.外泊日数_第３段階
                        t_利用実人数_第四段階 = row短期30日超.外泊日数_第４段階
                    Else

                        p1_daycount = 0
                        p2_daycount = 0
                        p3_daycount = 0
                        p_ys1_daycount = 0
                        p_ys2_daycount = 0


                        p4_daycount = 0
                        t_利用実人数_要介護４ = 0
                        t_利用実人数_要介護５ = 0


                        t_利用実人数_第一段階 = 0
                        t_利用実人数_第二段階 = 0
                        t_利用実人数_第三段階 = 0
                        t_利用実人数_第四段階 = 0
                    End If

                    ' Days are added for every row that passed the filters, whether or not its
                    ' user was counted in the block above.
                    dr("利用延べ人数" & len.ToString) = NJGetInt(dr, "利用延べ人数" & len.ToString) + row短期30日超.実日数 + p1_daycount
                    dr("利用延べ人数_合計") = NJGetInt(dr, "利用延べ人数_合計") + row短期30日超.実日数 + p1_daycount
                    dr("利用延べ人数_要介護１_" & len.ToString) = NJGetInt(dr, "利用延べ人数_要介護１_" & len.ToString) + row短期30日超.実日数_要介護１ + p2_daycount
                    dr("利用延べ人数_要介護２_" & len.ToString) = NJGetInt(dr, "利用延べ人数_要介護２_" & len.ToString) + row短期30日超.実日数_要介護２ + p3_daycount
                    dr("利用延べ人数_要介護３_" & len.ToString) = NJGetInt(dr, "利用延べ人数_要介護３_" & len.ToString) + row短期30日超.実日数_要介護３ + p4_daycount
                    dr("利用延べ人数_要介護４_" & len.ToString) = NJGetInt(dr, "利用延べ人数_要介護４_" & len.ToString) + row短期30日超.実日数_要介護４ + t_利用実人数_要介護４
                    dr("利用延べ人数_要介護５_" & len.ToString) = NJGetInt(dr, "利用延べ人数_要介護５_" & len.ToString) + row短期30日超.実日数_要介護５ + t_利用実人数_要介護５

                    dr("利用延べ人数_要支援１_" & len.ToString) = NJGetInt(dr, "利用延べ人数_要支援１_" & len.ToString) + row短期30日超.実日数_要支援１ + p_ys1_daycount
                    dr("利用延べ人数_要支援２_" & len.ToString) = NJGetInt(dr, "利用延べ人数_要支援２_" & len.ToString) + row短期30日超.実日数_要支援２ + p_ys2_daycount
                    dr("利用延べ人数_要介護１_合計") = NJGetInt(dr, "利用延べ人数_要介護１_合計") + row短期30日超.実日数_要介護１ + p2_daycount
                    dr("利用延べ人数_要介護２_合計") = NJGetInt(dr, "利用延べ人数_要介護２_合計") + row短期30日超.実日数_要介護２ + p3_daycount
                    dr("利用延べ人数_要介護３_合計") = NJGetInt(dr, "利用延べ人数_要介護３_合計") + row短期30日超.実日数_要介護３ + p4_daycount
                    dr("利用延べ人数_要介護４_合計") = NJGetInt(dr, "利用延べ人数_要介護４_合計") + row短期30日超.実日数_要介護４ + t_利用実人数_要介護４
                    dr("利用延べ人数_要介護５_合計") = NJGetInt(dr, "利用延べ人数_要介護５_合計") + row短期30日超.実日数_要介護５ + t_利用実人数_要介護５
                    dr("利用延べ人数_要支援１_合計") = NJGetInt(dr, "利用延べ人数_要支援１_合計") + row短期30日超.実日数_要支援１ + p_ys1_daycount
                    dr("利用延べ人数_要支援２_合計") = NJGetInt(dr, "利用延べ人数_要支援２_合計") + row短期30日超.実日数_要支援２ + p_ys2_daycount

                    dr("利用延べ人数_第一段階_" & len.ToString) = NJGetInt(dr, "利用延べ人数_第一段階_" & len.ToString) + row短期30日超.実日数_第１段階 + t_利用実人数_第一段階
                    dr("利用延べ人数_第二段階_" & len.ToString) = NJGetInt(dr, "利用延べ人数_第二段階_" & len.ToString) + row短期30日超.実日数_第２段階 + t_利用実人数_第二段階
                    dr("利用延べ人数_第三段階_" & len.ToString) = NJGetInt(dr, "利用延べ人数_第三段階_" & len.ToString) + row短期30日超.実日数_第３段階 + t_利用実人数_第三段階
                    dr("利用延べ人数_第四段階_" & len.ToString) = NJGetInt(dr, "利用延べ人数_第四段階_" & len.ToString) + row短期30日超.実日数_第４段階 + t_利用実人数_第四段階

                    dr("利用延べ人数_第一段階_合計") = NJGetInt(dr, "利用延べ人数_第一段階_合計") + row短期30日超.実日数_第１段階 + t_利用実人数_第一段階
                    dr("利用延べ人数_第二段階_合計") = NJGetInt(dr, "利用延べ人数_第二段階_合計") + row短期30日超.実日数_第２段階 + t_利用実人数_第二段階
                    dr("利用延べ人数_第三段階_合計") = NJGetInt(dr, "利用延べ人数_第三段階_合計") + row短期30日超.実日数_第３段階 + t_利用実人数_第三段階
                    dr("利用延べ人数_第四段階_合計") = NJGetInt(dr, "利用延べ人数_第四段階_合計") + row短期30日超.実日数_第４段階 + t_利用実人数_第四段階

                Next

                ' Only dt_actual's その他 row receives anything from this loop. The counting rows of
                ' dt are left untouched.
                For Each r保険外 In dt対象月.利用者請求書_売上データ_保険外_リスト

                    c請求書Key.FK_利用者 = r保険外.FK_利用者
                    c請求書Key.対象年月 = r保険外.対象年月
                    c請求書Key.請求書ID = r保険外.請求書ID

                    ' Both key lists are checked before the flag filters. An invoice already
                    ' handled by either earlier loop is dropped here whatever its validity or
                    ' application class.
                    If lst月中入所Key入所.Contains(c請求書Key) = True Then
                        Continue For        ' 2008.08.08
                    End If

                    If lst月中退所Key入所.Contains(c請求書Key) = True Then
                        Continue For        ' 2008.08.08
                    End If


                    If kフラグ無効含む = False Then
                        If r保険外.有効フラグ.Equals("1") = False Then
                            Continue For        ' 2008.08.08
                        End If
                    End If

                    If kフラグ申請中含む = False AndAlso
                    fc.ToInt(r保険外.申請区分, False) >= enMst請求書区分.切替申請 AndAlso
                    fc.ToInt(r保険外.申請区分, False) <= enMst請求書区分.訂正申請 Then
                        '2019/06/13
                        Continue For
                    End If

                    len = DateDiff(DateInterval.Month, kikanFrom, fromD) + 1

                    真偽 = lst介護度データ利用者.Contains(r保険外.FK_利用者)

                    ' Users of 保険外 invoices are counted once per month in a seen list of their
                    ' own. Only invoices with neither a care-insurance nor an over-30-days record
                    ' reach this point.
                    If 真偽 = False Then

                        dr_other("利用実人数" & len.ToString) = NJGetInt(dr_other, "利用実人数" & len.ToString) + 1
                        dr_other("利用実人数_合計") = NJGetInt(dr_other, "利用実人数_合計") + 1
                        lst介護度データ利用者.Add(r保険外.FK_利用者)

                    End If

                Next

            End If

            ' The key list is restarted for the prior-year month, so keys of this year's invoices
            ' cannot cause prior-year rows to be skipped.
            lst月中入所Key入所 = New List(Of 請求書Key)

            If Not IsNothing(dt前年月) Then

                ' Prior-year care-insurance rows pass the same validity and pending filters as
                ' current rows, using the same option values.
                For Each row介護保険 In dt前年月.利用者請求書_売上データ_介護保険合計_リスト

                    If kフラグ無効含む = False AndAlso
                  row介護保険.有効フラグ.Equals("1") = False Then
                        Continue For        ' 2008.08.08
                    End If

                    If kフラグ申請中含む = False AndAlso
                        fc.ToInt(row介護保険.申請区分, False) >= enMst請求書区分.切替申請 AndAlso
                        fc.ToInt(row介護保険.申請区分, False) <= enMst請求書区分.訂正申請 Then
                        '2019/06/13
                        Continue For
                    End If

                    c請求書Key.FK_利用者 = row介護保険.FK_利用者
                    c請求書Key.対象年月 = row介護保険.対象年月
                    c請求書Key.請求書ID = row介護保険.請求書ID

                    ' These prior-year keys are used only to skip matching prior-year over-30-days
                    ' rows below. Nothing is counted per user for the prior year.
                    If lst月中入所Key入所.Contains(c請求書Key) = False Then
                        lst月中入所Key入所.Add(c請求書Key)
                    End If

                    ' Prior-year days go into the current month's column, so column n compares
                    ' month n with the same month one year earlier.
                    len = DateDiff(DateInterval.Month, kikanFrom, fromD) + 1

                    If Is入所系(row介護保険.サービス種類) Then
                        dr = drt
                    Else
                        dr = drs
                    End If

                    ' Only the overall outing days are used, because the prior-year figure has no
                    ' care-level or stage breakdown.
                    If kフラグ外泊含む = True Then
                        in_jissu_count = row介護保険.外泊日数
                    Else
                        in_jissu_count = 0
                    End If


                    ' Prior-year data feed only these day totals. No head counts or care-level
                    ' figures are taken from it.
                    dr("前年利用延べ人数" & len.ToString) = NJGetInt(dr, "前年利用延べ人数" & len.ToString) + row介護保険.実日数 + in_jissu_count
                    dr("前年利用延べ人数_合計") = NJGetInt(dr, "前年利用延べ人数_合計") + row介護保険.実日数 + in_jissu_count

                Next

                ' No 保険外 rows are read for the prior year. Only care-insurance and over-30-days
                ' rows feed 前年利用延べ人数.
                For Each row短期30日超 In dt前年月.利用者請求書_売上データ_短期30日超_リスト

                    c請求書Key.FK_利用者 = row短期30日超.FK_利用者
                    c請求書Key.対象年月 = row短期30日超.対象年月
                    c請求書Key.請求書ID = row短期30日超.請求書ID

                    ' As in the current month, the key test runs before the flag filters. It
                    ' checks only keys gathered from the prior-year care-insurance rows.
                    If lst月中入所Key入所.Contains(c請求書Key) = True Then
                        Continue For        ' 2008.08.08
                    End If


                    If kフラグ無効含む = False Then
                        If row短期30日超.有効フラグ.Equals("1") = False Then
                            Continue For        ' 2008.08.08
                        End If
                    End If

                    If kフラグ申請中含む = False AndAlso
                    fc.ToInt(row短期30日超.申請区分, False) >= enMst請求書区分.切替申請 AndAlso
                    fc.ToInt(row短期30日超.申請区分, False) <= enMst請求書区分.訂正申請 Then
                        '2019/06/13
                        Continue For
                    End If

                    len = DateDiff(DateInterval.Month, kikanFrom, fromD) + 1

                    If Is入所系(row短期30日超.サービス種類) Then
                        dr = drt
                    Else
                        dr = drs
                    End If

                    If kフラグ外泊含む = True Then
                        in_jissu_count = row短期30日超.外泊日数
                    Else
                        in_jissu_count = 0

                    End If

                    dr("前年利用延べ人数" & len.ToString) = NJGetInt(dr, "前年利用延べ人数" & len.ToString) + row短期30日超.実日数 + in_jissu_count
                    dr("前年利用延べ人数_合計") = NJGetInt(dr, "前年利用延べ人数_合計") + row短期30日超.実日数 + in_jissu_count
                Next

            End If

        Next

        ' Both rows are filled whether or not their section was chosen. Only the chosen ones are
        ' added to the table.
        If 出力_入所 = True Then
            dt.Rows.Add(drt)
        End If
        If 出力_短期 = True Then
            dt.Rows.Add(drs)
        End If
        ' AcceptChanges changes the added rows from Added to Unchanged. The DataViews built below
        ' show current rows in either state.
        dt.AcceptChanges()

        If 出力_入所 = True Then
            dt_actual.Rows.Add(dr_入所)
        End If
        If 出力_短期 = True Then
            dt_actual.Rows.Add(dr_短期)
        End If
        ' The その他 row is always added. Whether it prints depends only on the その他 option.
        dt_actual.Rows.Add(dr_other)
        dt_actual.AcceptChanges()

        ' Landscape preview titled 利用状況推移表, using the print settings from fcReport印刷.Get印刷設定.
        printer = New FcReports.c印刷プレビューActiveReports_余白設定なし(FcReports.AR_en.印刷_方向.横, "利用状況推移表", fcReport印刷.Get印刷設定, False)

        lstReportSection = New List(Of GrapeCity.ActiveReports.SectionReport)

        ' Two views over one table, told apart by their 入所短期区分 filters. A section whose row was
        ' not added gets an empty view.
        Data入所 = New DataView(dt)
        Data短期 = New DataView(dt)
        ' DataK has no RowFilter. Besides the 保険外 row, it also carries the residential and
        ' short-stay head-count rows whenever those sections were chosen, so the その他 section
        ' receives up to three rows.
        DataK = New DataView(dt_actual)

        Data入所.RowFilter = "入所短期区分 = 1"
        Data短期.RowFilter = "入所短期区分 = 2"
        ' Sorting by 入所短期区分 orders the rows residential, short-stay, other, as 1, 2, 99.
        DataK.Sort = "入所短期区分"

        ' Hashtable.Add throws ArgumentException when the key already exists. The conditions
        ' returned by the dialog must not already hold these four keys.
        hash.Add("対象期間開始", kikanFrom)
        hash.Add("対象期間終了", kikanTo)
        hash.Add("月数", tsukisu)
        hash.Add("集計日", shukeibi)

        ' Residential and short-stay sections use one layout for the 特養, 老健 and 介護医療院 editions and
        ' a separate layout for all other editions.
        If 出力_入所 = True Then
            If fc.Is特養版 OrElse
            fc.Is老健版 OrElse
            fc.Is介護医療院版 Then
                ' The section object is created before its view is checked. When the view is
                ' empty, the object exists but is not added to the preview list.
                Sec入所系 = New rpt利用状況推移表(hash)
            Else
                Sec入所系 = New rpt利用状況推移表_特定(hash)
            End If
            Sec入所系.DataSource = Data入所

            ' A section joins the preview only when its view has at least one row. When no section
            ' qualifies, a message is shown instead of the preview.
            If Data入所.Count > 0 Then
                lstReportSection.Add(Sec入所系)
            End If
        End If

        If 出力_短期 = True Then
            If fc.Is特養版 OrElse
            fc.Is老健版 OrElse
            fc.Is介護医療院版 Then
                Sec短期 = New rpt利用状況推移表_短期(hash)
            Else
                Sec短期 = New rpt利用状況推移表_特定短期(hash)
            End If
            Sec短期.DataSource = Data短期

            If Data短期.Count > 0 Then
                lstReportSection.Add(Sec短期)
            End If
        End If

        If 出力_その他 = True Then
            SecK = New rpt利用状況推移表_その他(hash)
            SecK.DataSource = DataK

            ' DataK always contains at least the 保険外 row, so this test always passes and a chosen
            ' その他 section is always previewed.
            If DataK.Count > 0 Then
                lstReportSection.Add(SecK)
            End If
        End If

        Dim t As Integer = lstReportSection.Count

        If t.Equals(0) Then
            ' Shown only when no chosen section had rows. With その他 chosen this cannot happen,
            ' because its view is never empty.
            MessageBox.Show("印刷対象データが存在しません。")
        Else
            printer.Show(lstReportSection)
        End If

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' True when kijunbi lies in any stay from 入所日 to 退所日, both included. A 退所日 for which
    ''' isNullDate is True marks an open stay. False for a Nothing cr, a missing list or an empty
    ''' list. With Is基準日退所は退所済み set, a stay ending exactly on kijunbi counts as ended. The first
    ''' stay that contains the date decides the result.
    ''' </summary>
    Private Function Is入所中(ByVal cr As cCashRiyosya, ByVal kijunbi As Date, Optional ByVal Is基準日退所は退所済み As Boolean = False) As Boolean

        If IsNothing(cr) OrElse
           IsNothing(cr._入退所情報_リスト) OrElse
           cr._入退所情報_リスト.Count = 0 Then

            Return False

        End If

        For Each ri As cデータ_入退所情報 In cr._入退所情報_リスト

            ' Stays are checked in list order. With the strict flag, a stay that ends on kijunbi
            ' returns False at once. Example: stay A ends on June 30, stay B begins on June 30,
            ' and A comes first in the list. The month-end test then gives False, even though B
            ' contains that day.
            If kijunbi >= ri.入所日 Then
                If kijunbi <= ri.退所日 OrElse
                   isNullDate(ri.退所日) Then


                    ' Example: for a stay from May 10 to June 30 and kijunbi June 30, the default
                    ' form gives True and the strict form gives False. With kijunbi June 29, both
                    ' forms give True.
                    If Is基準日退所は退所済み Then
                        If kijunbi = ri.退所日 Then
                            Return False
                        Else
                            Return True
                        End If
                    Else
                        Return True
                    End If


                End If
            End If

        Next

        ' Reached when no stay contains kijunbi, including the case where every stay begins after
        ' it.
        Return False

    End Function
    ''' <summary>
    ''' True when any stay's 入所日 lies between 月初 and 月末 of kijunbi's month, both included.
    ''' </summary>
    Private Function Is月中入所(ByVal cr As cCashRiyosya, ByVal kijunbi As Date) As Boolean

        Dim st As Date
        Dim ed As Date

        ' Any day of the month gives the same range. The caller passes the month's first day.
        st = fc.d日付関係.月初(kijunbi)
        ed = fc.d日付関係.月末(kijunbi)

        ' Unlike Is入所中, this function has no Nothing check. cr and its _入退所情報_リスト must both be set
        ' before this function and the three below it are called.
        For Each ri As cデータ_入退所情報 In cr._入退所情報_リスト

            If st <= ri.入所日 Then
                If ri.入所日 <= ed Then

                    Return True

                End If
            End If

        Next

        Return False

    End Function
    ''' <summary>
    ''' Counts the stays tested by Is月中入所, so it is 0 exactly when that function returns False.
    ''' </summary>
    Private Function Get月中入所回数(ByVal cr As cCashRiyosya, ByVal kijunbi As Date) As Integer

        Dim st As Date
        Dim ed As Date
        Dim count As Integer

        st = fc.d日付関係.月初(kijunbi)
        ed = fc.d日付関係.月末(kijunbi)
        count = 0

        ' Example: stays admitted on June 3 and June 20 give 2 for June. A stay admitted on May 28
        ' adds nothing, even if it runs into June. Duplicate entries in the stay list are each
        ' counted.
        For Each ri As cデータ_入退所情報 In cr._入退所情報_リスト

            If st <= ri.入所日 Then
                If ri.入所日 <= ed Then

                    count = count + 1

                End If
            End If

        Next

        Return count

    End Function
    ''' <summary>
    ''' Open stays are skipped. Otherwise true when any 退所日 lies between 月初 and 月末 of kijunbi's
    ''' month, both included.
    ''' </summary>
    Private Function Is月中退所(ByVal cr As cCashRiyosya, ByVal kijunbi As Date) As Boolean

        Dim st As Date
        Dim ed As Date

        st = fc.d日付関係.月初(kijunbi)
        ed = fc.d日付関係.月末(kijunbi)

        For Each ri As cデータ_入退所情報 In cr._入退所情報_リスト

            ' The open-stay test runs first, so the date value that marks an open stay never
            ' reaches the range comparison.
            If isNullDate(ri.退所日) = True Then
                Continue For
            End If

            If st <= ri.退所日 Then
                If ri.退所日 <= ed Then

                    Return True

                End If
            End If

        Next

        Return False

    End Function
    ''' <summary>
    ''' Counts the stays tested by Is月中退所, skipping open stays in the same way.
    ''' </summary>
    Private Function Get月中退所回数(ByVal cr As cCashRiyosya, ByVal kijunbi As Date) As Integer

        Dim st As Date
        Dim ed As Date
        Dim count As Integer

        st = fc.d日付関係.月初(kijunbi)
        ed = fc.d日付関係.月末(kijunbi)
        count = 0

        ' Example: stays ending on June 10 and June 25 give 2 for June. An open stay and a stay
        ' ending on July 2 add nothing.
        For Each ri As cデータ_入退所情報 In cr._入退所情報_リスト

            If isNullDate(ri.退所日) = True Then
                Continue For
            End If

            If st <= ri.退所日 Then
                If ri.退所日 <= ed Then
                    count = count + 1

                End If
            End If

        Next

        Return count

    End Function
    ''' <summary>
    ''' Finds the latest day of the month marked "1" in the usage-day string and in the outing
    ''' string, and keeps the later of the two. It then returns the care level valid on that day
    ''' from cr's insurance data. When neither string marks a day, or both are Nothing or shorter
    ''' than 31 characters, the returned 要介護度 is empty and 基準日 keeps its initial value.
    ''' </summary>
    Private Function Get最終利用日介護度(ByVal cr As cCashRiyosya, ByVal 対象年月 As Integer,
                   ByVal 利用日リスト As String, ByVal 外泊リスト As String) As 要介護度Data

        Dim st As New 要介護度Data
        Dim tuki As Integer
        Dim day As Integer
        Dim dt As Date
        Dim dtNull As Date
        Dim hk As cCashHokensyo

        dtNull = New Date

        st.基準日 = dtNull

        ' 対象年月 is split at its last two digits. Those two digits go to day and the digits before
        ' them go to tuki, so a value ending in 06 gives day 6, and dt starts as tuki/day/1.
        tuki = 対象年月 \ 100
        day = 対象年月 Mod 100
        dt = CDate(tuki.ToString & "/" & day.ToString & "/" & "1")

        ' ◆利用日リストのチェック
        If Not IsNothing(利用日リスト) Then

            If Len(利用日リスト) >= 31 Then

                ' The scan runs from 31 down. IsDate rejects days the month lacks, such as the
                ' 31st of a 30-day month, so the first date tested is the month's last day. Exit
                ' For stops at the latest flagged day.
                For index = 31 To 1 Step -1

                    If IsDate(tuki.ToString & "/" & day.ToString & "/" & index.ToString) = True Then

                        dt = CDate(tuki.ToString & "/" & day.ToString & "/" & index.ToString)

                        If Mid(利用日リスト, index - 1, 1) = "1" Then

                            st.基準日 = dt

                            Exit For

                        End If

                    End If

                Next

            End If

        End If
        ' The outing string is scanned the same way, and only its latest flagged day is
        ' considered. That day replaces 基準日 only when it is later than the usage day already
        ' found.
        If Not IsNothing(外泊リスト) Then

            If Len(外泊リスト) >= 31 Then

                For index As Integer = 31 To 1 Step -1

                    If IsDate(tuki.ToString & "/" & day.ToString & "/" & index.ToString) = True Then

                        dt = CDate(tuki.ToString & "/" & day.ToString & "/" & index.ToString)

                        If Mid(外泊リスト, index - 1, 1) = "1" Then

                            If dt > st.基準日 Then
                                st.基準日 = dt      ' 2008.09.09
                            End If

                            Exit For

                        End If

                    End If

                Next

            End If

        End If


        ' ▼介護度保険データの参照
        If isNullDate(st.基準日) = True Then
            ' With no flagged day in either string, the insurance data are not consulted at all.
            st.要介護度 = ""
            Return st
        End If

        ' The care level comes from the insurance record that GetHokensyoInf returns for 基準日. Its
        ' Yokaigodo is read without a Nothing check, so a record must exist for that day.
        hk = cr.GetHokensyoInf(st.基準日, True, "")     '  2020/04/10

        st.要介護度 = hk.Yokaigodo

        Return st

    End Function

    ''' <summary>
    ''' Revenue trend table. It holds one row per care level plus a 合計 row for the residential side
    ''' (区分 1) and for the short-stay side (区分 2), and a 区分 99 row. Head counts and days go into the
    ''' D arrays and section totals into the K arrays, indexed by month.
    ''' </summary>
    Private Sub BtnJigyoShunyu_Click(sender As Object, e As EventArgs) Handles BtnJigyoShunyu.Click

        Dim dt As DataTable

        Dim kフラグ外泊含む As Boolean
        Dim kフラグ無効含む As Boolean

        Dim kフラグ申請中含む As Boolean

        Dim fromD As Date
        Dim toD As Date
        Dim dr As DataRow
        Dim row1 As DataRow
        Dim index As Integer
        Dim index1 As Integer

        Dim c請求書Key As 請求書Key

        ' Seen lists restarted each month. The first two serve the residential and short-stay head
        ' counts in the D arrays, and lst介護度データ利用者 serves the その他 head count in Dその他.
        Dim lst入所中利用者 As List(Of String)
        Dim lst短期中利用者 As List(Of String)

        Dim lst介護度データ利用者 As List(Of String)

        ' Keys of the month's care-insurance and over-30-days invoices. Here they decide the side
        ' of ancillary rows and whether an over-30-days record adds head counts and days. They are
        ' never used to skip amounts.
        Dim lst月中入所Key入所 As List(Of 請求書Key)
        Dim lst月中退所Key入所 As List(Of 請求書Key)

        Dim drK As DataRow
        ' drY1 to dr入所計 are the residential rows (区分 1), dr要支援1 to dr短期計 are the short-stay rows
        ' (区分 2), and drその他 is the 区分 99 row. Money amounts go into the columns of these rows,
        ' while head counts and days go into the D arrays.
        Dim drY1 As DataRow
        Dim drY2 As DataRow
        Dim dry1kai As DataRow
        Dim dry2kai As DataRow
        Dim dry3kai As DataRow
        Dim dry4kai As DataRow
        Dim dry5kai As DataRow
        Dim dr入所計 As DataRow
        Dim dr要支援1 As DataRow
        Dim dr要支援2 As DataRow
        Dim drs1kai As DataRow
        Dim drs2kai As DataRow
        Dim drs3kai As DataRow
        Dim drs4kai As DataRow
        Dim drs5kai As DataRow
        Dim dr短期計 As DataRow
        Dim drその他 As DataRow

        Dim dt対象月 As cデータ_売上データ
        Dim dt前年月 As cデータ_売上データ

        Dim Fc社福軽減_利用者 As Dictionary(Of String, List(Of stデータ_負担額データ))
        Dim t出力可能 As Boolean

        Dim lstReportSection As List(Of GrapeCity.ActiveReports.SectionReport)

        Dim Sec入所系 As GrapeCity.ActiveReports.SectionReport
        Dim Sec短期 As GrapeCity.ActiveReports.SectionReport
        Dim SecK As GrapeCity.ActiveReports.SectionReport

        Dim printer As FcReports.c印刷プレビューActiveReports_余白設定なし

        Dim Data入所 As DataView
        Dim Data短期 As DataView
        Dim DataK As DataView

        ' Each array holds 14 elements, 0 to 13. Months use 1 to tsukisu, and element 0 is never
        ' written.
        Dim D入所(13) As 事業収入推移表HDデータ
        ' The K arrays hold money per month in three fields: 合計, 付帯サービス and 前年合計. The D arrays
        ' hold head counts and days. Both kinds of array are handed to the report constructors
        ' rather than written into the DataTable.
        Dim K入所(13) As 事業収入推移表FTデータ
        Dim D短期(13) As 事業収入推移表HDデータ
        Dim K短期(13) As 事業収入推移表FTデータ
        Dim Dその他(13) As 事業収入推移表HDデータ
        Dim Kその他(13) As 事業収入推移表FTデータ
        Dim DrList() As DataRow

        Dim fm As New d事業収入推移表

        Dim kフラグ入所 As Boolean
        Dim kフラグ短期 As Boolean
        Dim kフラグその他 As Boolean

        Dim hash As Hashtable

        If fm.ShowDialog <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        ' No capacity values are read for this report. The Hashtable is still extended with the
        ' period keys before it goes to the sections.
        hash = fm.Get出力条件
        kフラグ入所 = hash("入所")
        kフラグ短期 = hash("短期")
        kフラグその他 = hash("その他")
        kフラグ外泊含む = hash("外泊含む")
        kフラグ無効含む = hash("無効含む")

        kフラグ申請中含む = hash("申請中含む")


        dt = New DataTable
        ' Month n gets 27 columns ending in n, so the table has 3 + 12 × 27 + 26 = 353 columns.
        ' Period totals of the amount columns end in 合計, as in 介護_保険請求額合計. The four summary
        ' columns 介護_合計, 療養費_合計, 特定_合計 and 介護度_合計 use the bare name for the period and add the
        ' month number for a single month.
        With dt.Columns

            .Add("入所短期区分", GetType(Integer))
            .Add("要介護度", GetType(String))
            .Add("レコード番号", GetType(Integer))

            For index = 1 To 12

                .Add("請求年月" & index.ToString, GetType(Date))
                .Add("介護_保険請求額" & index.ToString, GetType(Integer))
                .Add("介護_利用者負担額" & index.ToString, GetType(Integer))
                .Add("介護_公費請求額" & index.ToString, GetType(Integer))
                .Add("介護_公費本人負担額" & index.ToString, GetType(Integer))
                .Add("介護_社福軽減額" & index.ToString, GetType(Integer))
                .Add("介護_合計" & index.ToString, GetType(Integer))
                .Add("療養費_保険請求額" & index.ToString, GetType(Integer))
                .Add("療養費_利用者負担額" & index.ToString, GetType(Integer))
                .Add("療養費_公費請求額" & index.ToString, GetType(Integer))
                .Add("療養費_公費本人負担額" & index.ToString, GetType(Integer))
                .Add("療養費_合計" & index.ToString, GetType(Integer))
                .Add("食費_保険請求額" & index.ToString, GetType(Integer))
                .Add("食費_利用者負担額" & index.ToString, GetType(Integer))
                .Add("食費_公費請求額" & index.ToString, GetType(Integer))
                .Add("食費_社福軽減額" & index.ToString, GetType(Integer))
                .Add("居住費_保険請求額" & index.ToString, GetType(Integer))
                .Add("居住費_利用者負担額" & index.ToString, GetType(Integer))
                .Add("居住費_公費請求額" & index.ToString, GetType(Integer))
                .Add("居住費_社福軽減額" & index.ToString, GetType(Integer))
                .Add("特定_保険請求額" & index.ToString, GetType(Integer))
                .Add("特定_利用者負担額" & index.ToString, GetType(Integer))
                .Add("特定_公費請求額" & index.ToString, GetType(Integer))
                .Add("特定_公費本人負担額" & index.ToString, GetType(Integer))
                .Add("特定_社福軽減額" & index.ToString, GetType(Integer))
                .Add("特定_合計" & index.ToString, GetType(Integer))
                .Add("介護度_合計" & index.ToString, GetType(Integer))

            Next

            .Add("介護_保険請求額合計", GetType(Integer))
            .Add("介護_利用者負担額合計", GetType(Integer))
            .Add("介護_公費請求額合計", GetType(Integer))
            .Add("介護_公費本人負担額合計", GetType(Integer))
            .Add("介護_社福軽減額合計", GetType(Integer))
            .Add("介護_合計", GetType(Integer))
            .Add("療養費_保険請求額合計", GetType(Integer))
            .Add("療養費_利用者負担額合計", GetType(Integer))
            .Add("療養費_公費請求額合計", GetType(Integer))
            .Add("療養費_公費本人負担額合計", GetType(Integer))
            .Add("療養費_合計", GetType(Integer))
            .Add("食費_保険請求額合計", GetType(Integer))
            .Add("食費_利用者負担額合計", GetType(Integer))
            .Add("食費_公費請求額合計", GetType(Integer))
            .Add("食費_社福軽減額合計", GetType(Integer))
            .Add("居住費_保険請求額合計", GetType(Integer))
            .Add("居住費_利用者負担額合計", GetType(Integer))
            .Add("居住費_公費請求額合計", GetType(Integer))
            .Add("居住費_社福軽減額合計", GetType(Integer))
            .Add("特定_保険請求額合計", GetType(Integer))
            .Add("特定_利用者負担額合計", GetType(Integer))
            .Add("特定_公費請求額合計", GetType(Integer))
            .Add("特定_公費本人負担額合計", GetType(Integer))
            .Add("特定_社福軽減額合計", GetType(Integer))
            .Add("特定_合計", GetType(Integer))
            .Add("介護度_合計", GetType(Integer))

        End With

        ' Seventeen detached rows. Sixteen go into DrList for zeroing, and drその他 stays outside it.
        ' None of them is added to dt until every month has been processed.
        drY1 = dt.NewRow
        drY2 = dt.NewRow
        dry1kai = dt.NewRow
        dry2kai = dt.NewRow
        dry3kai = dt.NewRow
        dry4kai = dt.NewRow
        dry5kai = dt.NewRow
        dr入所計 = dt.NewRow
        dr要支援1 = dt.NewRow
        dr要支援2 = dt.NewRow
        drs1kai = dt.NewRow
        drs2kai = dt.NewRow
        drs3kai = dt.NewRow
        drs4kai = dt.NewRow
        drs5kai = dt.NewRow
        dr短期計 = dt.NewRow
        drその他 = dt.NewRow

        ' The DataViews filter on these values: 1 for residential rows, 2 for short-stay rows and
        ' 99 for the その他 row.
        drY1("入所短期区分") = 1
        drY2("入所短期区分") = 1
        dry1kai("入所短期区分") = 1
        dry2kai("入所短期区分") = 1
        dry3kai("入所短期区分") = 1
        dry4kai("入所短期区分") = 1
        dry5kai("入所短期区分") = 1
        dr入所計("入所短期区分") = 1

        dr要支援1("入所短期区分") = 2
        dr要支援2("入所短期区分") = 2
        drs1kai("入所短期区分") = 2
        drs2kai("入所短期区分") = 2
        drs3kai("入所短期区分") = 2
        drs4kai("入所短期区分") = 2
        drs5kai("入所短期区分") = 2
        dr短期計("入所短期区分") = 2

        drその他("入所短期区分") = 99

        ' Each row gets a label here except drその他, whose 要介護度 stays DBNull.
        drY1("要介護度") = "要支援１"        ' 2019.07.09
        drY2("要介護度") = "要支援２"
        dry1kai("要介護度") = "要介護１"
        dry2kai("要介護度") = "要介護２"
        dry3kai("要介護度") = "要介護３"
        dry4kai("要介護度") = "要介護４"
        dry5kai("要介護度") = "要介護５"
        dr入所計("要介護度") = "合計"
        dr要支援1("要介護度") = "要支援１"
        dr要支援2("要介護度") = "要支援２"
        drs1kai("要介護度") = "要介護１"
        drs2kai("要介護度") = "要介護２"
        drs3kai("要介護度") = "要介護３"
        drs4kai("要介護度") = "要介護４"
        drs5kai("要介護度") = "要介護５"
        dr短期計("要介護度") = "合計"

        ' レコード番号 fixes the print order within a section: 1 to 7 for the care levels and 99 for the
        ' 合計 row.
        drY1("レコード番号") = 1        ' 2019.07.09
        drY2("レコード番号") = 2
        dry1kai("レコード番号") = 3
        dry2kai("レコード番号") = 4
        dry3kai("レコード番号") = 5
        dry4kai("レコード番号") = 6
        dry5kai("レコード番号") = 7
        dr入所計("レコード番号") = 99
        dr要支援1("レコード番号") = 1
        dr要支援2("レコード番号") = 2
        drs1kai("レコード番号") = 3
        drs2kai("レコード番号") = 4
        drs3kai("レコード番号") = 5
        drs4kai("レコード番号") = 6
        drs5kai("レコード番号") = 7
        dr短期計("レコード番号") = 99

        ' drその他 is not in this list, so its amount columns are never zeroed. Its figures come only
        ' from the Dその他 and Kその他 arrays.
        Dim DrList1(15) As DataRow

        DrList1(0) = drY1       ' 2019.07.09
        DrList1(1) = drY2
        DrList1(2) = dry1kai
        DrList1(3) = dry2kai
        DrList1(4) = dry3kai
        DrList1(5) = dry4kai
        DrList1(6) = dry5kai
        DrList1(7) = dr入所計
        DrList1(8) = dr要支援1
        DrList1(9) = dr要支援2
        DrList1(10) = drs1kai
        DrList1(11) = drs2kai
        DrList1(12) = drs3kai
        DrList1(13) = drs4kai
        DrList1(14) = drs5kai
        DrList1(15) = dr短期計

        ' DrList is the array walked by the zeroing loop below.
        DrList = DrList1

        t出力可能 = False

        ' Certificates are read once for the whole period, before the month loop. Is社福軽減対象 then
        ' narrows them to each month.
        Fc社福軽減_利用者 = Get社福軽減データ(kikanFrom, kikanTo)


        ' Only months 1 to tsukisu and the period totals are zeroed. Columns of later months stay
        ' DBNull.
        For Each row1 In DrList

            For index1 = 1 To tsukisu

                row1("介護_保険請求額" & index1.ToString) = 0
                row1("介護_利用者負担額" & index1.ToString) = 0
                row1("介護_公費請求額" & index1.ToString) = 0
                row1("介護_公費本人負担額" & index1.ToString) = 0
                row1("介護_社福軽減額" & index1.ToString) = 0
                row1("介護_合計" & index1.ToString) = 0
                row1("療養費_保険請求額" & index1.ToString) = 0
                row1("療養費_利用者負担額" & index1.ToString) = 0
                row1("療養費_公費請求額" & index1.ToString) = 0
                row1("療養費_公費本人負担額" & index1.ToString) = 0
                row1("療養費_合計" & index1.ToString) = 0
                row1("食費_保険請求額" & index1.ToString) = 0
                row1("食費_利用者負担額" & index1.ToString) = 0
                row1("食費_公費請求額" & index1.ToString) = 0
                row1("食費_社福軽減額" & index1.ToString) = 0
                row1("居住費_保険請求額" & index1.ToString) = 0
                row1("居住費_利用者負担額" & index1.ToString) = 0
                row1("居住費_公費請求額" & index1.ToString) = 0
                row1("居住費_社福軽減額" & index1.ToString) = 0
                row1("特定_保険請求額" & index1.ToString) = 0
                row1("特定_利用者負担額" & index1.ToString) = 0
                row1("特定_公費請求額" & index1.ToString) = 0
                row1("特定_公費本人負担額" & index1.ToString) = 0
                row1("特定_社福軽減額" & index1.ToString) = 0
                row1("特定_合計" & index1.ToString) = 0
                row1("介護度_合計" & index1.ToString) = 0

            Next

            row1("介護_保険請求額合計") = 0
            row1("介護_利用者負担額合計") = 0
            row1("介護_公費請求額合計") = 0
            row1("介護_公費本人負担額合計") = 0
            row1("介護_社福軽減額合計") = 0
            row1("介護_合計") = 0
            row1("療養費_保険請求額合計") = 0
            row1("療養費_利用者負担額合計") = 0
            row1("療養費_公費請求額合計") = 0
            row1("療養費_公費本人負担額合計") = 0
            row1("療養費_合計") = 0
            row1("食費_保険請求額合計") = 0
            row1("食費_利用者負担額合計") = 0
            row1("食費_公費請求額合計") = 0
            row1("食費_社福軽減額合計") = 0
            row1("居住費_保険請求額合計") = 0
            row1("居住費_利用者負担額合計") = 0
            row1("居住費_公費請求額合計") = 0
            row1("居住費_社福軽減額合計") = 0
            row1("特定_保険請求額合計") = 0
            row1("特定_利用者負担額合計") = 0
            row1("特定_公費請求額合計") = 0
            row1("特定_公費本人負担額合計") = 0
            row1("特定_社福軽減額合計") = 0
            row1("特定_合計") = 0
            row1("介護度_合計") = 0

        Next

        ' The month keys are built as in the usage report: month n is kikanFrom plus n − 1 months,
        ' and toD is the same month one year earlier.
        For index12 = 1 To tsukisu

            fromD = DateAdd(DateInterval.Month, index12 - 1, kikanFrom)
            toD = DateAdd(DateInterval.Year, -1, fromD)

            If c売上データ集計.dc売上データ.ContainsKey(fromD) Then

                dt対象月 = c売上データ集計.dc売上データ.Item(fromD)

            Else

                dt対象月 = Nothing

            End If

            If c売上データ集計.dc売上データ.ContainsKey(toD) Then

                dt前年月 = c売上データ集計.dc売上データ.Item(toD)

            Else

                dt前年月 = Nothing

            End If

            ' The seen lists restart every month, so the D head counts are per month. A user
            ' present all year adds 1 to each month's count.
            lst入所中利用者 = New List(Of String)
            lst短期中利用者 = New List(Of String)
            lst介護度データ利用者 = New List(Of String)

            ' Every row, including drその他, is labelled with the month even when the month has no
            ' data.
            drY1.Item("請求年月" & index12.ToString) = fromD        ' 2019.07.09
            drY2.Item("請求年月" & index12.ToString) = fromD
            dry1kai.Item("請求年月" & index12.ToString) = fromD
            dry2kai.Item("請求年月" & index12.ToString) = fromD
            dry3kai.Item("請求年月" & index12.ToString) = fromD
            dry4kai.Item("請求年月" & index12.ToString) = fromD
            dry5kai.Item("請求年月" & index12.ToString) = fromD
            dr入所計.Item("請求年月" & index12.ToString) = fromD
            dr要支援1.Item("請求年月" & index12.ToString) = fromD
            dr要支援2.Item("請求年月" & index12.ToString) = fromD
            drs1kai.Item("請求年月" & index12.ToString) = fromD
            drs2kai.Item("請求年月" & index12.ToString) = fromD
            drs3kai.Item("請求年月" & index12.ToString) = fromD
            drs4kai.Item("請求年月" & index12.ToString) = fromD
            drs5kai.Item("請求年月" & index12.ToString) = fromD
            dr短期計.Item("請求年月" & index12.ToString) = fromD
            drその他.Item("請求年月" & index12.ToString) = fromD

            If Not IsNothing(dt対象月) Then

                ' Invoice keys of care-insurance and over-30-days records are collected first,
                ' without the valid or pending filters. The ancillary rows below use them to tell
                ' whether their invoice also carries an insurance record.
                lst月中入所Key入所 = New List(Of 請求書Key)

                For Each row介護保険 In dt対象月.利用者請求書_売上データ_介護保険合計_リスト

                    c請求書Key.FK_利用者 = row介護保険.FK_利用者
                    c請求書Key.対象年月 = row介護保険.対象年月
                    c請求書Key.請求書ID = row介護保険.請求書ID

                    If lst月中入所Key入所.Contains(c請求書Key) = False Then
                        lst月中入所Key入所.Add(c請求書Key)
                    End If
                Next

                lst月中退所Key入所 = New List(Of 請求書Key)

                For Each row短期30日超 In dt対象月.利用者請求書_売上データ_短期30日超_リスト

                    c請求書Key.FK_利用者 = row短期30日超.FK_利用者
                    c請求書Key.対象年月 = row短期30日超.対象年月
                    c請求書Key.請求書ID = row短期30日超.請求書ID

                    If lst月中退所Key入所.Contains(c請求書Key) = False Then
                        lst月中退所Key入所.Add(c請求書Key)
                    End If
                Next

                ' Each sales row carries a record kind. 介護保険 rows go to the care columns. 付帯, 居住
                ' and 保険外 rows go to the ancillary totals. ショートステイ30日超 rows go to the user-burden
                ' columns. 特定入所者サービス費 rows go to the meal or housing columns and the 特定 columns.
                ' 特定治療 and 特別療養費 rows go to the 療養費 columns. Any other kind that survives the
                ' exclusion test adds nothing.
                For Each row売上 In dt対象月.利用者請求書_売上データ_リスト

                    ' The validity and pending filters apply to each sales row itself. A row can
                    ' be dropped here while its invoice key is still in the key lists gathered
                    ' above.
                    If kフラグ無効含む = False AndAlso
                   row売上.有効フラグ.Equals("1") = False Then
                        Continue For        ' 2008.08.08
                    End If

                    If kフラグ申請中含む = False AndAlso
                        fc.ToInt(row売上.申請区分, False) >= enMst請求書区分.切替申請 AndAlso
                        fc.ToInt(row売上.申請区分, False) <= enMst請求書区分.訂正申請 Then
                        '2019/06/13
                        Continue For
                    End If

                    ' Only aggregate record kinds are summed. Unknown, detail and medical rows are
                    ' dropped, so detail amounts are not added on top of their totals.
                    If row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.不明 OrElse
                       row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.介護保険_明細 OrElse
                       row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.医療_明細 OrElse
                       row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.医療 Then

                        Continue For        ' 2009.06.24　医療合計データは除外に変更

                    End If


                    ' The ancillary branch and the over-30-days branch use this key to look up the
                    ' lists gathered above.
                    c請求書Key.FK_利用者 = row売上.FK_利用者
                    c請求書Key.対象年月 = row売上.対象年月
                    c請求書Key.請求書ID = row売上.請求書ID

                    ' dr receives the care-level row and drK the section 合計 row, so every amount
                    ' below is written to both.
                    If Is入所系(row売上.サービス種類) Then

                        ' drK is the section's 合計 row for the residential side. dr is picked by
                        ' care level below.
                        drK = dr入所計

                        Select Case row売上.要介護度

                            Case "要支援１"         ' 2019.07.09
                                dr = drY1
                            Case "要支援２"
                                dr = drY2
                            Case "要介護１"
                                dr = dry1kai

                            Case "要介護２"
                                dr = dry2kai

                            Case "要介護３"
                                dr = dry3kai

                            Case "要介護４"
                                dr = dry4kai

                            Case "要介護５"
                                dr = dry5kai

                            ' An unlisted care level gets a detached scratch row that is never
                            ' added to dt. Its amounts reach only the 合計 row and the K totals.
                            Case Else
                                dr = dt.NewRow

                        End Select

                    Else

                        drK = dr短期計

                        Select Case row売上.要介護度

                            Case "要支援１"         ' 2019.07.09
                                dr = dr要支援1

                            Case "要支援２"         ' 2019.07.09
                                dr = dr要支援2

                            Case "要介護１"
                                dr = drs1kai

                            Case "要介護２"
                                dr = drs2kai

                            Case "要介護３"
                                dr = drs3kai

                            Case "要介護４"
                                dr = drs4kai

                            Case "要介護５"
                                dr = drs5kai
                            Case Else
                                dr = dt.NewRow

                        End Select

                    End If

                    If row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.介護保険 Then

                        ' dr and drK are assigned on every path of the Select above, so these
                        ' Nothing tests pass for every row that reaches them.
                        If IsNothing(dr) = False Then

                            dr("介護_保険請求額" & index12.ToString) = NJGetInt(dr, "介護_保険請求額" & index12.ToString) + row売上.保険請求額
                            ' Monthly user burden is 利用者負担額 plus 限度額超過分金額 minus 社福軽減分. Example:
                            ' 10000 + 2000 − 2500 = 9500. The reduction itself is kept in
                            ' 介護_社福軽減額.
                            dr("介護_利用者負担額" & index12.ToString) = NJGetInt(dr, "介護_利用者負担額" & index12.ToString) + row売上.利用者負担額 + row売上.限度額超過分金額 - row売上.社福軽減分
                            ' The 公費請求額 columns take the row's 公費負担額. 公費本人負担額 goes to its own
                            ' columns and is also part of the gross total.
                            dr("介護_公費請求額" & index12.ToString) = NJGetInt(dr, "介護_公費請求額" & index12.ToString) + row売上.公費負担額
                            dr("介護_公費本人負担額" & index12.ToString) = NJGetInt(dr, "介護_公費本人負担額" & index12.ToString) + row売上.公費本人負担額
                            dr("介護_社福軽減額" & index12.ToString) = NJGetInt(dr, "介護_社福軽減額" & index12.ToString) + row売上.社福軽減分

                            ' The monthly total is the gross of five amounts with no reduction
                            ' taken off. Example: 90000 + 10000 + 2000 + 5000 + 1000 = 108000.
                            dr("介護_合計" & index12.ToString) = NJGetInt(dr, "介護_合計" & index12.ToString) + row売上.保険請求額 + row売上.利用者負担額 + row売上.限度額超過分金額 + row売上.公費負担額 + row売上.公費本人負担額
                            dr("介護度_合計" & index12.ToString) = NJGetInt(dr, "介護度_合計" & index12.ToString) + row売上.保険請求額 + row売上.利用者負担額 + row売上.限度額超過分金額 + row売上.公費負担額 + row売上.公費本人負担額

                            dr("介護_保険請求額合計") = NJGetInt(dr, "介護_保険請求額合計") + row売上.保険請求額
                            dr("介護_利用者負担額合計") = NJGetInt(dr, "介護_利用者負担額合計") + row売上.利用者負担額 + row売上.限度額超過分金額 - row売上.社福軽減分
                            dr("介護_公費請求額合計") = NJGetInt(dr, "介護_公費請求額合計") + row売上.公費負担額
                            dr("介護_公費本人負担額合計") = NJGetInt(dr, "介護_公費本人負担額合計") + row売上.公費本人負担額
                            dr("介護_社福軽減額合計") = NJGetInt(dr, "介護_社福軽減額合計") + row売上.社福軽減分

                            dr("介護_合計") = NJGetInt(dr, "介護_合計") + row売上.保険請求額 + row売上.利用者負担額 + row売上.限度額超過分金額 + row売上.公費負担額 + row売上.公費本人負担額 - row売上.社福軽減分
                            dr("介護度_合計") = NJGetInt(dr, "介護度_合計") + row売上.保険請求額 + row売上.利用者負担額 + row売上.限度額超過分金額 + row売上.公費負担額 + row売上.公費本人負担額 - row売上.社福軽減分

                        End If

                        ' The 合計 row receives the same monthly amounts as the care-level row, for
                        ' every record kind. Each monthly column of the 合計 row therefore equals
                        ' the sum of that column over the side's care-level rows, plus any amounts
                        ' from unlisted care levels.
                        If IsNothing(drK) = False Then

                            ' 2008.08.08
                            drK("介護_保険請求額" & index12.ToString) = NJGetInt(drK, "介護_保険請求額" & index12.ToString) + row売上.保険請求額
                            drK("介護_利用者負担額" & index12.ToString) = NJGetInt(drK, "介護_利用者負担額" & index12.ToString) + row売上.利用者負担額 + row売上.限度額超過分金額 - row売上.社福軽減分
                            drK("介護_公費請求額" & index12.ToString) = NJGetInt(drK, "介護_公費請求額" & index12.ToString) + row売上.公費負担額
                            drK("介護_公費本人負担額" & index12.ToString) = NJGetInt(drK, "介護_公費本人負担額" & index12.ToString) + row売上.公費本人負担額
                            drK("介護_社福軽減額" & index12.ToString) = NJGetInt(drK, "介護_社福軽減額" & index12.ToString) + row売上.社福軽減分


                            drK("介護_合計" & index12.ToString) = NJGetInt(drK, "介護_合計" & index12.ToString) + row売上.保険請求額 + row売上.利用者負担額 + row売上.限度額超過分金額 + row売上.公費負担額 + row売上.公費本人負担額

                            drK("介護度_合計" & index12.ToString) = NJGetInt(drK, "介護度_合計" & index12.ToString) + row売上.保険請求額 + row売上.利用者負担額 + row売上.限度額超過分金額 + row売上.公費負担額 + row売上.公費本人負担額

                            drK("介護_保険請求額合計") = NJGetInt(drK, "介護_保険請求額合計") + row売上.保険請求額
                            drK("介護_利用者負担額合計") = NJGetInt(drK, "介護_利用者負担額合計") + row売上.利用者負担額 + row売上.限度額超過分金額 - row売上.社福軽減分
                            drK("介護_公費請求額合計") = NJGetInt(drK, "介護_公費請求額合計") + row売上.公費負担額
                            drK("介護_公費本人負担額合計") = NJGetInt(drK, "介護_公費本人負担額合計") + row売上.公費本人負担額
                            drK("介護_社福軽減額合計") = NJGetInt(drK, "介護_社福軽減額合計") + row売上.社福軽減分

                            drK("介護_合計") = NJGetInt(drK, "介護_合計") + row売上.保険請求額 + row売上.利用者負担額 + row売上.限度額超過分金額 + row売上.公費負担額 + row売上.公費本人負担額
                            drK("介護度_合計") = NJGetInt(drK, "介護度_合計") + row売上.保険請求額 + row売上.利用者負担額 + row売上.限度額超過分金額 + row売上.公費負担額 + row売上.公費本人負担額
                        End If

                        ' Head counts and days for the D arrays come from care-insurance records
                        ' here. For invoices without such a record, they come from over-30-days
                        ' records further down.
                        If Is入所系(row売上.サービス種類) Then

                            ' A user is counted once per month and side, tested against the seen
                            ' list before it is updated below.
                            If lst入所中利用者.Contains(row売上.FK_利用者) = False Then
                                D入所(index12).利用実人数 = D入所(index12).利用実人数 + 1
                            End If

                            ' Hospital and outing days are added in full for every residential
                            ' care-insurance row, whatever the outing option. The option changes
                            ' only the day totals.
                            D入所(index12).入院外泊日数 = D入所(index12).入院外泊日数 + row売上.外泊日数

                            If kフラグ外泊含む = True Then
                                ' Example: 実日数 25 and 外泊日数 4 add 29 when outing days are included,
                                ' and 25 when they are not.
                                D入所(index12).利用延べ人数 = D入所(index12).利用延べ人数 + (row売上.実日数 + row売上.外泊日数)
                            Else
                                D入所(index12).利用延べ人数 = D入所(index12).利用延べ人数 + row売上.実日数
                            End If

                            ' A user counts toward the social-welfare figures only when a 制度 2
                            ' certificate paid by 受領委任払い overlaps this month, and the month's data
                            ' list the reduction for this service type.
                            If Fc社福軽減_利用者.ContainsKey(row売上.FK_利用者) = True AndAlso
                               Is社福軽減対象(Fc社福軽減_利用者(row売上.FK_利用者), fromD) = True Then
                                ' dc社福軽減あり利用者 maps a user to the service types that carry a
                                ' reduction this month. The user must be listed, and the row's
                                ' service type must be among those types.
                                If dt対象月.dc社福軽減あり利用者.ContainsKey(row売上.FK_利用者) = True AndAlso
                                   dt対象月.dc社福軽減あり利用者(row売上.FK_利用者).Contains(row売上.サービス種類) = True Then

                                    If lst入所中利用者.Contains(row売上.FK_利用者) = False Then
                                        D入所(index12).社福軽減対象実人数 = D入所(index12).社福軽減対象実人数 + 1
                                    End If

                                    If kフラグ外泊含む = True Then
                                        D入所(index12).社福軽減対象延べ人数 = D入所(index12).社福軽減対象延べ人数 + (row売上.実日数 + row売上.外泊日数)
                                    Else
                                        D入所(index12).社福軽減対象延べ人数 = D入所(index12).社福軽減対象延べ人数 + row売上.実日数
                                    End If

                                End If
                            End If

                            ' The user joins the seen list only after both the head count and the
                            ' social-welfare head count above have tested it. Adding it earlier
                            ' would leave the social-welfare head count at zero for every user.
                            If lst入所中利用者.Contains(row売上.FK_利用者) = False Then
                                lst入所中利用者.Add(row売上.FK_利用者)
                            End If

                        Else

                            If lst短期中利用者.Contains(row売上.FK_利用者) = False Then
                                D短期(index12).利用実人数 = D短期(index12).利用実人数 + 1
                            End If

                            ' Short-stay day totals use 実日数 only, whatever the outing option.
                            ' 入院外泊日数 in the short-stay array is set to 0 rather than added to.
                            D短期(index12).利用延べ人数 = D短期(index12).利用延べ人数 + row売上.実日数
                            D短期(index12).入院外泊日数 = 0

                            If Fc社福軽減_利用者.ContainsKey(row売上.FK_利用者) = True AndAlso
                               Is社福軽減対象(Fc社福軽減_利用者(row売上.FK_利用者), fromD) = True Then
                                If dt対象月.dc社福軽減あり利用者.ContainsKey(row売上.FK_利用者) = True AndAlso
                                   dt対象月.dc社福軽減あり利用者(row売上.FK_利用者).Contains(row売上.サービス種類) = True Then

                                    If lst短期中利用者.Contains(row売上.FK_利用者) = False Then
                                        D短期(index12).社福軽減対象実人数 = D短期(index12).社福軽減対象実人数 + 1
                                    End If

                                    If kフラグ外泊含む = True Then
                                        D短期(index12).社福軽減対象延べ人数 = D短期(index12).社福軽減対象延べ人数 + (row売上.実日数 + row売上.外泊日数)
                                    Else
                                        D短期(index12).社福軽減対象延べ人数 = D短期(index12).社福軽減対象延べ人数 + row売上.実日数
                                    End If

                                End If
                            End If

                            If lst短期中利用者.Contains(row売上.FK_利用者) = False Then
                                lst短期中利用者.Add(row売上.FK_利用者)
                            End If

                        End If

                        ' Section totals for the K arrays use the same five gross amounts as the
                        ' monthly 介護_合計.
                        If Is入所系(row売上.サービス種類) Then
                            K入所(index12).合計 = K入所(index12).合計 + (row売上.保険請求額 + row売上.利用者負担額 + row売上.限度額超過分金額 + row売上.公費負担額 + row売上.公費本人負担額)
                        Else
                            K短期(index12).合計 = K短期(index12).合計 + (row売上.保険請求額 + row売上.利用者負担額 + row売上.限度額超過分金額 + row売上.公費負担額 + row売上.公費本人負担額)
                        End If

                    Else

                        If row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.付帯 OrElse
                           row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.居住 OrElse
                           row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.保険外 Then

                            ' Ancillary, housing and non-insurance rows go to the residential or
                            ' short-stay side only when their invoice also has a care-insurance or
                            ' over-30-days record. Otherwise they go to the その他 totals and the その他
                            ' head count.
                            If lst月中入所Key入所.Contains(c請求書Key) = True OrElse
                               lst月中退所Key入所.Contains(c請求書Key) = True Then

                                ' Service type "99" carries no side of its own, so the side is
                                ' taken from the service type of the invoice's total record.
                                If row売上.サービス種類.Equals("99") = True Then

                                    If Is入所系(dt対象月.Get合計データサービス種類(row売上.FK_利用者, row売上.請求書ID)) Then
                                        ' Only the 利用者負担額 of an ancillary row is used. It is added
                                        ' both to 付帯サービス and to 合計, and the row's other amounts
                                        ' are left out.
                                        K入所(index12).付帯サービス = K入所(index12).付帯サービス + row売上.利用者負担額
                                        K入所(index12).合計 = K入所(index12).合計 + row売上.利用者負担額
                                    Else
                                        K短期(index12).付帯サービス = K短期(index12).付帯サービス + row売上.利用者負担額
                                        K短期(index12).合計 = K短期(index12).合計 + row売上.利用者負担額

                                    End If

                                Else
                                    ' 2010.01.26
                                    If Is入所系(row売上.サービス種類) Then
                                        K入所(index12).付帯サービス = K入所(index12).付帯サービス + row売上.利用者負担額
                                        K入所(index12).合計 = K入所(index12).合計 + row売上.利用者負担額
                                    Else
                                        K短期(index12).付帯サービス = K短期(index12).付帯サービス + row売上.利用者負担額
                                        K短期(index12).合計 = K短期(index12).合計 + row売上.利用者負担額
                                    End If
                                End If

                            Else
                                ' 2008.11.10 保険外だった場合の対応
                                Kその他(index12).付帯サービス = Kその他(index12).付帯サービス + row売上.利用者負担額
                                Kその他(index12).合計 = Kその他(index12).合計 + row売上.利用者負担額

                                ' One count per user per month, through a seen list used only
                                ' here.
                                If lst介護度データ利用者.Contains(row売上.FK_利用者) = False Then
                                    Dその他(index12).利用実人数 = Dその他(index12).利用実人数 + 1
                                    lst介護度データ利用者.Add(row売上.FK_利用者)
                                End If

                                t出力可能 = True

                            End If

                            ' These rows never reach the per-care-level rows or the branches
                            ' below.
                            Continue For

                        End If

                        ' 2008.09.13
                        If row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.ショートステイ30日超 Then
                            ' あればその要介護度に加算

                            If IsNothing(dr) = False Then
                                ' Only the user burden of an over-30-days record is added, to the
                                ' care columns of its care level and of the 合計 row.
                                dr("介護_利用者負担額" & index12.ToString) = NJGetInt(dr, "介護_利用者負担額" & index12.ToString) + row売上.利用者負担額
                                ' Example: an over-30-days burden of 3000 raises 介護_利用者負担額, 介護_合計
                                ' and 介護度_合計 of its care level by 3000 each, both for the month
                                ' and for the period.
                                dr("介護_合計" & index12.ToString) = NJGetInt(dr, "介護_合計" & index12.ToString) + row売上.利用者負担額
                                dr("介護度_合計" & index12.ToString) = NJGetInt(dr, "介護度_合計" & index12.ToString) + row売上.利用者負担額
                                dr("介護_利用者負担額合計") = NJGetInt(dr, "介護_利用者負担額合計") + row売上.利用者負担額
                                dr("介護_合計") = NJGetInt(dr, "介護_合計") + row売上.利用者負担額
                                dr("介護度_合計") = NJGetInt(dr, "介護度_合計") + row売上.利用者負担額
                            End If

                            ' The 合計 row gets the same burden, so the monthly match between the 合計
                            ' row and the care-level rows still holds for these records.
                            If IsNothing(drK) = False Then
                                drK("介護_利用者負担額" & index12.ToString) = NJGetInt(drK, "介護_利用者負担額" & index12.ToString) + row売上.利用者負担額
                                drK("介護_合計" & index12.ToString) = NJGetInt(drK, "介護_合計" & index12.ToString) + row売上.利用者負担額
                                drK("介護度_合計" & index12.ToString) = NJGetInt(drK, "介護度_合計" & index12.ToString) + row売上.利用者負担額
                                drK("介護_利用者負担額合計") = NJGetInt(drK, "介護_利用者負担額合計") + row売上.利用者負担額
                                drK("介護_合計") = NJGetInt(drK, "介護_合計") + row売上.利用者負担額
                                drK("介護度_合計") = NJGetInt(drK, "介護度_合計") + row売上.利用者負担額
                            End If

                            ' Head counts and days are taken from this record only when its
                            ' invoice has no care-insurance total. Otherwise they were already
                            ' counted with that record.
                            If lst月中入所Key入所.Contains(c請求書Key) = False Then

                                ' The counting, day and social-welfare rules are the same as for
                                ' care-insurance records, with the same seen lists. A user already
                                ' counted from another invoice this month is not counted twice.
                                If Is入所系(row売上.サービス種類) Then

                                    If lst入所中利用者.Contains(row売上.FK_利用者) = False Then
                                        D入所(index12).利用実人数 = D入所(index12).利用実人数 + 1
                                    End If

                                    D入所(index12).入院外泊日数 = D入所(index12).入院外泊日数 + row売上.外泊日数

                                    If kフラグ外泊含む = True Then
                                        D入所(index12).利用延べ人数 = D入所(index12).利用延べ人数 + (row売上.実日数 + row売上.外泊日数)
                                    Else
                                        D入所(index12).利用延べ人数 = D入所(index12).利用延べ人数 + row売上.実日数
                                    End If

                                    If Fc社福軽減_利用者.ContainsKey(row売上.FK_利用者) = True AndAlso
                                       Is社福軽減対象(Fc社福軽減_利用者(row売上.FK_利用者), fromD) = True Then
                                        If dt対象月.dc社福軽減あり利用者.ContainsKey(row売上.FK_利用者) = True AndAlso
                                           dt対象月.dc社福軽減あり利用者(row売上.FK_利用者).Contains(row売上.サービス種類) = True Then

                                            If lst入所中利用者.Contains(row売上.FK_利用者) = False Then
                                                D入所(index12).社福軽減対象実人数 = D入所(index12).社福軽減対象実人数 + 1
                                            End If

                                            If kフラグ外泊含む = True Then
                                                D入所(index12).社福軽減対象延べ人数 = D入所(index12).社福軽減対象延べ人数 + (row売上.実日数 + row売上.外泊日数)
                                            Else
                                                D入所(index12).社福軽減対象延べ人数 = D入所(index12).社福軽減対象延べ人数 + row売上.実日数
                                            End If

                                        End If
                                    End If

                                    If lst入所中利用者.Contains(row売上.FK_利用者) = False Then
                                        lst入所中利用者.Add(row売上.FK_利用者)
                                    End If

                                Else

                                    If lst短期中利用者.Contains(row売上.FK_利用者) = False Then
                                        D短期(index12).利用実人数 = D短期(index12).利用実人数 + 1
                                    End If

                                    D短期(index12).利用延べ人数 = D短期(index12).利用延べ人数 + row売上.実日数
                                    D短期(index12).入院外泊日数 = 0

                                    If Fc社福軽減_利用者.ContainsKey(row売上.FK_利用者) = True AndAlso
                                       Is社福軽減対象(Fc社福軽減_利用者(row売上.FK_利用者), fromD) = True Then
                                        If dt対象月.dc社福軽減あり利用者.ContainsKey(row売上.FK_利用者) = True AndAlso
                                           dt対象月.dc社福軽減あり利用者(row売上.FK_利用者).Contains(row売上.サービス種類) = True Then

                                            If lst短期中利用者.Contains(row売上.FK_利用者) = False Then
                                                D短期(index12).社福軽減対象実人数 = D短期(index12).社福軽減対象実人数 + 1
                                            End If

                                            If kフラグ外泊含む = True Then
                                                D短期(index12).社福軽減対象延べ人数 = D短期(index12).社福軽減対象延べ人数 + (row売上.実日数 + row売上.外泊日数)
                                            Else
                                                D短期(index12).社福軽減対象延べ人数 = D短期(index12).社福軽減対象延べ人数 + row売上.実日数
                                            End If

                                        End If
                                    End If

                                    If lst短期中利用者.Contains(row売上.FK_利用者) = False Then
                                        lst短期中利用者.Add(row売上.FK_利用者)
                                    End If

                                End If

                            End If

                            ' Only the user burden of an over-30-days record enters the section
                            ' total.
                            If Is入所系(row売上.サービス種類) Then

                                K入所(index12).合計 = K入所(index12).合計 + (row売上.利用者負担額)

                            Else

                                K短期(index12).合計 = K短期(index12).合計 + (row売上.利用者負担額)

                            End If

                        ElseIf row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.特定入所者サービス費 Then
                            ' 2008.09.13
                            ' 食費／居住費
                            If row売上.名称.Contains("食費") Then

                                ' A record whose 名称 contains 食費 goes to the meal columns. Every
                                ' other 特定入所者サービス費 record goes to the housing columns. Both kinds
                                ' also add to the 特定 columns below.
                                If IsNothing(dr) = False Then
                                    dr("食費_保険請求額" & index12.ToString) = NJGetInt(dr, "食費_保険請求額" & index12.ToString) + row売上.保険請求額
                                    ' Example: 利用者負担額 1500 and 社福軽減分 300 add 1200 to the meal
                                    ' burden and 300 to 食費_社福軽減額.
                                    dr("食費_利用者負担額" & index12.ToString) = NJGetInt(dr, "食費_利用者負担額" & index12.ToString) + row売上.利用者負担額 - row売上.社福軽減分
                                    dr("食費_公費請求額" & index12.ToString) = NJGetInt(dr, "食費_公費請求額" & index12.ToString) + row売上.公費負担額
                                    dr("食費_社福軽減額" & index12.ToString) = NJGetInt(dr, "食費_社福軽減額" & index12.ToString) + row売上.社福軽減分

                                    dr("食費_保険請求額合計") = NJGetInt(dr, "食費_保険請求額合計") + row売上.保険請求額
                                    dr("食費_利用者負担額合計") = NJGetInt(dr, "食費_利用者負担額合計") + row売上.利用者負担額 - row売上.社福軽減分
                                    dr("食費_公費請求額合計") = NJGetInt(dr, "食費_公費請求額合計") + row売上.公費負担額
                                    dr("食費_社福軽減額合計") = NJGetInt(dr, "食費_社福軽減額合計") + row売上.社福軽減分
                                End If

                                If IsNothing(drK) = False Then
                                    drK("食費_保険請求額" & index12.ToString) = NJGetInt(drK, "食費_保険請求額" & index12.ToString) + row売上.保険請求額
                                    drK("食費_利用者負担額" & index12.ToString) = NJGetInt(drK, "食費_利用者負担額" & index12.ToString) + row売上.利用者負担額 - row売上.社福軽減分
                                    drK("食費_公費請求額" & index12.ToString) = NJGetInt(drK, "食費_公費請求額" & index12.ToString) + row売上.公費負担額
                                    drK("食費_社福軽減額" & index12.ToString) = NJGetInt(drK, "食費_社福軽減額" & index12.ToString) + row売上.社福軽減分

                                    drK("食費_保険請求額合計") = NJGetInt(drK, "食費_保険請求額合計") + row売上.保険請求額
                                    drK("食費_利用者負担額合計") = NJGetInt(drK, "食費_利用者負担額合計") + row売上.利用者負担額 - row売上.社福軽減分
                                    drK("食費_公費請求額合計") = NJGetInt(drK, "食費_公費請求額合計") + row売上.公費負担額
                                    drK("食費_社福軽減額合計") = NJGetInt(drK, "食費_社福軽減額合計") + row売上.社福軽減分
                                End If

                            Else

                                If IsNothing(dr) = False Then
                                    ' Every 特定入所者サービス費 record whose 名称 does not contain 食費 lands
                                    ' in the housing columns, including one with an empty 名称.
                                    dr("居住費_保険請求額" & index12.ToString) = NJGetInt(dr, "居住費_保険請求額" & index12.ToString) + row売上.保険請求額
                                    dr("居住費_利用者負担額" & index12.ToString) = NJGetInt(dr, "居住費_利用者負担額" & index12.ToString) + row売上.利用者負担額 - row売上.社福軽減分
                                    dr("居住費_公費請求額" & index12.ToString) = NJGetInt(dr, "居住費_公費請求額" & index12.ToString) + row売上.公費負担額
                                    dr("居住費_社福軽減額" & index12.ToString) = NJGetInt(dr, "居住費_社福軽減額" & index12.ToString) + row売上.社福軽減分

                                    dr("居住費_保険請求額合計") = NJGetInt(dr, "居住費_保険請求額合計") + row売上.保険請求額
                                    dr("居住費_利用者負担額合計") = NJGetInt(dr, "居住費_利用者負担額合計") + row売上.利用者負担額 - row売上.社福軽減分
                                    dr("居住費_公費請求額合計") = NJGetInt(dr, "居住費_公費請求額合計") + row売上.公費負担額
                                    dr("居住費_社福軽減額合計") = NJGetInt(dr, "居住費_社福軽減額合計") + row売上.社福軽減分
                                End If
                                If IsNothing(drK) = False Then
                                    drK("居住費_保険請求額" & index12.ToString) = NJGetInt(drK, "居住費_保険請求額" & index12.ToString) + row売上.保険請求額
                                    drK("居住費_利用者負担額" & index12.ToString) = NJGetInt(drK, "居住費_利用者負担額" & index12.ToString) + row売上.利用者負担額 - row売上.社福軽減分
                                    drK("居住費_公費請求額" & index12.ToString) = NJGetInt(drK, "居住費_公費請求額" & index12.ToString) + row売上.公費負担額
                                    drK("居住費_社福軽減額" & index12.ToString) = NJGetInt(drK, "居住費_社福軽減額" & index12.ToString) + row売上.社福軽減分

                                    drK("居住費_保険請求額合計") = NJGetInt(drK, "居住費_保険請求額合計") + row売上.保険請求額
                                    drK("居住費_利用者負担額合計") = NJGetInt(drK, "居住費_利用者負担額合計") + row売上.利用者負担額 - row売上.社福軽減分
                                    drK("居住費_公費請求額合計") = NJGetInt(drK, "居住費_公費請求額合計") + row売上.公費負担額
                                    drK("居住費_社福軽減額合計") = NJGetInt(drK, "居住費_社福軽減額合計") + row売上.社福軽減分
                                End If
                            End If

                            ' The 特定 columns hold meal and housing together. The user burden here
                            ' has the reduction taken off, while the monthly 特定_合計 adds the four
                            ' amounts gross.
                            If IsNothing(dr) = False Then
                                dr("特定_保険請求額" & index12.ToString) = NJGetInt(dr, "特定_保険請求額" & index12.ToString) + row売上.保険請求額
                                dr("特定_利用者負担額" & index12.ToString) = NJGetInt(dr, "特定_利用者負担額" & index12.ToString) + row売上.利用者負担額 - row売上.社福軽減分
                                dr("特定_公費請求額" & index12.ToString) = NJGetInt(dr, "特定_公費請求額" & index12.ToString) + row売上.公費負担額
                                dr("特定_公費本人負担額" & index12.ToString) = NJGetInt(dr, "特定_公費本人負担額" & index12.ToString) + row売上.公費本人負担額
                                dr("特定_社福軽減額" & index12.ToString) = NJGetInt(dr, "特定_社福軽減額" & index12.ToString) + row売上.社福軽減分
                                ' Example: 保険請求額 40000, 利用者負担額 1500 and no public amounts add
                                ' 41500 to 特定_合計. 限度額超過分金額 is not part of this sum.
                                dr("特定_合計" & index12.ToString) = NJGetInt(dr, "特定_合計" & index12.ToString) + row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額
                                dr("介護度_合計" & index12.ToString) = NJGetInt(dr, "介護度_合計" & index12.ToString) + row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額

                                dr("特定_保険請求額合計") = NJGetInt(dr, "特定_保険請求額合計") + row売上.保険請求額
                                dr("特定_利用者負担額合計") = NJGetInt(dr, "特定_利用者負担額合計") + row売上.利用者負担額 - row売上.社福軽減分
                                dr("特定_公費請求額合計") = NJGetInt(dr, "特定_公費請求額合計") + row売上.公費負担額
                                dr("特定_公費本人負担額合計") = NJGetInt(dr, "特定_公費本人負担額合計") + row売上.公費本人負担額
                                dr("特定_社福軽減額合計") = NJGetInt(dr, "特定_社福軽減額合計") + row売上.社福軽減分
                                dr("特定_合計") = NJGetInt(dr, "特定_合計") + row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額

                                dr("介護度_合計") = NJGetInt(dr, "介護度_合計") + row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額 - row売上.社福軽減分
                            End If

                            If IsNothing(drK) = False Then
                                drK("特定_保険請求額" & index12.ToString) = NJGetInt(drK, "特定_保険請求額" & index12.ToString) + row売上.保険請求額
                                drK("特定_利用者負担額" & index12.ToString) = NJGetInt(drK, "特定_利用者負担額" & index12.ToString) + row売上.利用者負担額 - row売上.社福軽減分
                                drK("特定_公費請求額" & index12.ToString) = NJGetInt(drK, "特定_公費請求額" & index12.ToString) + row売上.公費負担額
                                drK("特定_公費本人負担額" & index12.ToString) = NJGetInt(drK, "特定_公費本人負担額" & index12.ToString) + row売上.公費本人負担額
                                drK("特定_社福軽減額" & index12.ToString) = NJGetInt(drK, "特定_社福軽減額" & index12.ToString) + row売上.社福軽減分
                                drK("特定_合計" & index12.ToString) = NJGetInt(drK, "特定_合計" & index12.ToString) + row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額
                                drK("介護度_合計" & index12.ToString) = NJGetInt(drK, "介護度_合計" & index12.ToString) + row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額

                                drK("特定_保険請求額合計") = NJGetInt(drK, "特定_保険請求額合計") + row売上.保険請求額
                                drK("特定_利用者負担額合計") = NJGetInt(drK, "特定_利用者負担額合計") + row売上.利用者負担額 - row売上.社福軽減分
                                drK("特定_公費請求額合計") = NJGetInt(drK, "特定_公費請求額合計") + row売上.公費負担額
                                drK("特定_公費本人負担額合計") = NJGetInt(drK, "特定_公費本人負担額合計") + row売上.公費本人負担額
                                drK("特定_社福軽減額合計") = NJGetInt(drK, "特定_社福軽減額合計") + row売上.社福軽減分
                                drK("特定_合計") = NJGetInt(drK, "特定_合計") + row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額

                                drK("介護度_合計") = NJGetInt(drK, "介護度_合計") + row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額

                            End If

                            If Is入所系(row売上.サービス種類) Then

                                ' The K section total adds the same four gross amounts as the
                                ' monthly 特定_合計.
                                K入所(index12).合計 = K入所(index12).合計 + (row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額)

                            Else

                                K短期(index12).合計 = K短期(index12).合計 + (row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額)

                            End If

                        ElseIf row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.特定治療 OrElse
                               row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.特別療養費 Then
                            ' 2008.09.13
                            ' 特定治療等
                            If IsNothing(dr) = False Then
                                ' 特定治療 and 特別療養費 records both land in the 療養費 columns. No
                                ' reduction amount is taken off these columns.
                                dr("療養費_保険請求額" & index12.ToString) = NJGetInt(dr, "療養費_保険請求額" & index12.ToString) + row売上.保険請求額
                                dr("療養費_利用者負担額" & index12.ToString) = NJGetInt(dr, "療養費_利用者負担額" & index12.ToString) + row売上.利用者負担額
                                dr("療養費_公費請求額" & index12.ToString) = NJGetInt(dr, "療養費_公費請求額" & index12.ToString) + row売上.公費負担額
                                dr("療養費_公費本人負担額" & index12.ToString) = NJGetInt(dr, "療養費_公費本人負担額" & index12.ToString) + row売上.公費本人負担額

                                ' Example: 保険請求額 40000, 利用者負担額 3000 and no public amounts add
                                ' 43000 to the monthly 療養費_合計 and 介護度_合計. 限度額超過分金額 is not part of
                                ' the sum.
                                dr("療養費_合計" & index12.ToString) = NJGetInt(dr, "療養費_合計" & index12.ToString) + row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額
                                dr("介護度_合計" & index12.ToString) = NJGetInt(dr, "介護度_合計" & index12.ToString) + row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額

                                dr("療養費_保険請求額合計") = NJGetInt(dr, "療養費_保険請求額合計") + row売上.保険請求額
                                dr("療養費_利用者負担額合計") = NJGetInt(dr, "療養費_利用者負担額合計") + row売上.利用者負担額
                                dr("療養費_公費請求額合計") = NJGetInt(dr, "療養費_公費請求額合計") + row売上.公費負担額
                                dr("療養費_公費本人負担額合計") = NJGetInt(dr, "療養費_公費本人負担額合計") + row売上.公費本人負担額

                                dr("療養費_合計") = NJGetInt(dr, "療養費_合計") + row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額

                                dr("介護度_合計") = NJGetInt(dr, "介護度_合計") + row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額 - row売上.社福軽減分
                            End If

                            If IsNothing(drK) = False Then

                                ' 2021.4.8
                                drK("療養費_保険請求額" & index12.ToString) = NJGetInt(drK, "療養費_保険請求額" & index12.ToString) + row売上.保険請求額
                                drK("療養費_利用者負担額" & index12.ToString) = NJGetInt(drK, "療養費_利用者負担額" & index12.ToString) + row売上.利用者負担額
                                drK("療養費_公費請求額" & index12.ToString) = NJGetInt(drK, "療養費_公費請求額" & index12.ToString) + row売上.公費負担額
                                drK("療養費_公費本人負担額" & index12.ToString) = NJGetInt(drK, "療養費_公費本人負担額" & index12.ToString) + row売上.公費本人負担額

                                drK("療養費_合計" & index12.ToString) = NJGetInt(drK, "療養費_合計" & index12.ToString) + row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額
                                drK("介護度_合計" & index12.ToString) = NJGetInt(drK, "介護度_合計" & index12.ToString) + row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額

                                drK("療養費_保険請求額合計") = NJGetInt(drK, "療養費_保険請求額合計") + row売上.保険請求額
                                drK("療養費_利用者負担額合計") = NJGetInt(drK, "療養費_利用者負担額合計") + row売上.利用者負担額
                                drK("療養費_公費請求額合計") = NJGetInt(drK, "療養費_公費請求額合計") + row売上.公費負担額
                                drK("療養費_公費本人負担額合計") = NJGetInt(drK, "療養費_公費本人負担額合計") + row売上.公費本人負担額

                                drK("療養費_合計") = NJGetInt(drK, "療養費_合計") + row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額

                                drK("介護度_合計") = NJGetInt(drK, "介護度_合計") + row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額

                            End If


                            If Is入所系(row売上.サービス種類) Then

                                ' Section totals for these records use the same four amounts as
                                ' the monthly 療養費_合計.
                                K入所(index12).合計 = K入所(index12).合計 + (row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額)

                            Else

                                K短期(index12).合計 = K短期(index12).合計 + (row売上.保険請求額 + row売上.利用者負担額 + row売上.公費負担額 + row売上.公費本人負担額)

                            End If

                        End If

                    End If

                Next


            End If


            ' Prior-year data feed only the 前年合計 of the K arrays. No D figures and no
            ' per-care-level rows are built from them.
            If Not IsNothing(dt前年月) Then

                ' The key lists are rebuilt from the prior-year month's own records, so
                ' current-month keys play no part in placing prior-year rows.
                lst月中入所Key入所 = New List(Of 請求書Key)

                For Each row介護保険 In dt前年月.利用者請求書_売上データ_介護保険合計_リスト

                    c請求書Key.FK_利用者 = row介護保険.FK_利用者
                    c請求書Key.対象年月 = row介護保険.対象年月
                    c請求書Key.請求書ID = row介護保険.請求書ID

                    If lst月中入所Key入所.Contains(c請求書Key) = False Then
                        lst月中入所Key入所.Add(c請求書Key)
                    End If
                Next

                lst月中退所Key入所 = New List(Of 請求書Key)

                For Each row短期30日超 In dt前年月.利用者請求書_売上データ_短期30日超_リスト

                    c請求書Key.FK_利用者 = row短期30日超.FK_利用者
                    c請求書Key.対象年月 = row短期30日超.対象年月
                    c請求書Key.請求書ID = row短期30日超.請求書ID

                    If lst月中退所Key入所.Contains(c請求書Key) = False Then
                        lst月中退所Key入所.Add(c請求書Key)
                    End If
                Next

                ' Prior-year sales rows pass the same validity, pending and record-kind filters as
                ' current rows.
                For Each row売上 In dt前年月.利用者請求書_売上データ_リスト

                    If kフラグ無効含む = False AndAlso
                   row売上.有効フラグ.Equals("1") = False Then
                        Continue For        ' 2008.08.08
                    End If

                    If kフラグ申請中含む = False AndAlso
                        fc.ToInt(row売上.申請区分, False) >= enMst請求書区分.切替申請 AndAlso
                        fc.ToInt(row売上.申請区分, False) <= enMst請求書区分.訂正申請 Then
                        '2019/06/13
                        Continue For
                    End If

                    c請求書Key.FK_利用者 = row売上.FK_利用者
                    c請求書Key.対象年月 = row売上.対象年月
                    c請求書Key.請求書ID = row売上.請求書ID

                    If row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.不明 OrElse
                       row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.介護保険_明細 OrElse
                       row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.医療_明細 OrElse
                       row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.医療 Then

                        Continue For        ' 2009.06.24　医療合計データは除外に変更

                    End If

                    ' Insurance-type records add their full gross amount, including 限度額超過分金額, and
                    ' go no further.
                    If row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.介護保険 OrElse
                       row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.特定入所者サービス費 OrElse
                       row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.特定治療 OrElse
                       row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.特別療養費 Then

                        If Is入所系(row売上.サービス種類) Then
                            ' Example: a 介護保険 row with 90000, 10000, 0, 5000 and 0 adds 105000 to
                            ' 前年合計 of its side.
                            K入所(index12).前年合計 = K入所(index12).前年合計 + (row売上.保険請求額 + row売上.利用者負担額 + row売上.限度額超過分金額 + row売上.公費負担額 + row売上.公費本人負担額)
                        Else
                            K短期(index12).前年合計 = K短期(index12).前年合計 + (row売上.保険請求額 + row売上.利用者負担額 + row売上.限度額超過分金額 + row売上.公費負担額 + row売上.公費本人負担額)
                        End If

                        Continue For

                    End If

                    If row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.ショートステイ30日超 Then

                        If Is入所系(row売上.サービス種類) Then
                            ' As in the current month, over-30-days records add only their user
                            ' burden. They are never counted as その他.
                            K入所(index12).前年合計 = K入所(index12).前年合計 + row売上.利用者負担額
                        Else
                            K短期(index12).前年合計 = K短期(index12).前年合計 + row売上.利用者負担額
                        End If

                    ElseIf row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.付帯 OrElse
                           row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.居住 OrElse
                           row売上._pレコード区分 = cデータ_売上データ.c売上データ.enレコード区分.保険外 Then

                        ' The same side rule as for the current month applies to ancillary,
                        ' housing and non-insurance rows.
                        If lst月中入所Key入所.Contains(c請求書Key) = True OrElse
                           lst月中退所Key入所.Contains(c請求書Key) = True Then

                            If row売上.サービス種類.Equals("99") = True Then

                                ' As in the current month, a service type of "99" takes its side
                                ' from the invoice's total record, looked up here in the
                                ' prior-year data.
                                If Is入所系(dt前年月.Get合計データサービス種類(row売上.FK_利用者, row売上.請求書ID)) Then
                                    K入所(index12).前年合計 = K入所(index12).前年合計 + row売上.利用者負担額
                                Else
                                    K短期(index12).前年合計 = K短期(index12).前年合計 + row売上.利用者負担額
                                End If

                            Else

                                If Is入所系(row売上.サービス種類) Then
                                    K入所(index12).前年合計 = K入所(index12).前年合計 + row売上.利用者負担額
                                Else
                                    K短期(index12).前年合計 = K短期(index12).前年合計 + row売上.利用者負担額
                                End If

                            End If

                        Else

                            ' Prior-year ancillary rows whose invoice has no insurance record go
                            ' only to Kその他. No prior-year head count is kept.
                            Kその他(index12).前年合計 = Kその他(index12).前年合計 + row売上.利用者負担額

                            t出力可能 = True

                        End If

                    End If

                Next

            End If

        Next

        ' The 要支援１ and 要支援２ rows of the residential side are computed for every edition but are
        ' added to the table only outside the 特養, 老健 and 介護医療院 editions.
        If Not (fc.Is特養版 OrElse
                fc.Is老健版 OrElse
                fc.Is介護医療院版) Then
            dt.Rows.Add(drY1)
            dt.Rows.Add(drY2)
        End If

        ' The views have no Sort, so rows appear in them in the order added here. Within each side
        ' that means the care levels from 要介護１ to 要介護５, then 合計, with any 要支援 rows first.
        dt.Rows.Add(dry1kai)
        dt.Rows.Add(dry2kai)
        dt.Rows.Add(dry3kai)
        dt.Rows.Add(dry4kai)
        dt.Rows.Add(dry5kai)
        dt.Rows.Add(dr入所計)
        dt.Rows.Add(dr要支援1)
        dt.Rows.Add(dr要支援2)
        dt.Rows.Add(drs1kai)
        dt.Rows.Add(drs2kai)
        dt.Rows.Add(drs3kai)
        dt.Rows.Add(drs4kai)
        dt.Rows.Add(drs5kai)
        dt.Rows.Add(dr短期計)
        ' drその他 is always added, so the その他 view always has exactly one row.
        dt.Rows.Add(drその他)

        dt.AcceptChanges()

        printer = New FcReports.c印刷プレビューActiveReports_余白設定なし(FcReports.AR_en.印刷_方向.横, "事業収入推移表", fcReport印刷.Get印刷設定, False)

        lstReportSection = New List(Of GrapeCity.ActiveReports.SectionReport)

        Data入所 = New DataView(dt)
        Data短期 = New DataView(dt)
        ' All three views share one table and differ only by their 入所短期区分 filter.
        DataK = New DataView(dt)

        Data入所.RowFilter = "入所短期区分 = 1"
        Data短期.RowFilter = "入所短期区分 = 2"
        DataK.RowFilter = "入所短期区分 = 99"

        ' Hashtable.Add throws ArgumentException on an existing key, so these keys must not
        ' already be in the conditions from the dialog.
        hash.Add("対象期間開始", kikanFrom)
        hash.Add("対象期間終了", kikanTo)
        hash.Add("月数", tsukisu)
        hash.Add("集計日", shukeibi)

        ' The edition picks the layout: 特養 has its own, 老健 and 介護医療院 share one, and all other
        ' editions use the 特定 layout.
        If kフラグ入所 = True Then
            If fc.Is特養版 Then
                ' Each constructor receives the Hashtable and the side's D and K arrays. The
                ' DataView supplies the care-level rows through DataSource.
                Sec入所系 = New rpt事業収入推移表(hash, D入所, K入所)
            ElseIf fc.Is老健版 OrElse
                   fc.Is介護医療院版 Then
                Sec入所系 = New rpt事業収入推移表_老健(hash, D入所, K入所)
            Else
                Sec入所系 = New rpt事業収入推移表_特定(hash, D入所, K入所)
            End If
            Sec入所系.DataSource = Data入所

            ' Data入所 always holds at least the five care-level rows and the 合計 row, so this test
            ' always passes. The same holds for Data短期 and DataK below.
            If Data入所.Count > 0 Then
                lstReportSection.Add(Sec入所系)
            End If
        End If

        If kフラグ短期 = True Then
            If fc.Is特養版 Then
                Sec短期 = New rpt事業収入推移表_短期(hash, D短期, K短期)
            ElseIf fc.Is老健版 OrElse
                   fc.Is介護医療院版 Then
                Sec短期 = New rpt事業収入推移表_老健短期(hash, D短期, K短期)
            Else
                Sec短期 = New rpt事業収入推移表_特定短期(hash, D短期, K短期)
            End If
            Sec短期.DataSource = Data短期

            If Data短期.Count > 0 Then
                lstReportSection.Add(Sec短期)
            End If
        End If

        If kフラグその他 = True Then
            ' The その他 section gets Dその他 and Kその他 together with the single 区分 99 row.
            SecK = New rpt事業収入推移表_その他(hash, Dその他, Kその他)
            SecK.DataSource = DataK

            If DataK.Count > 0 Then
                lstReportSection.Add(SecK)
            End If
        End If

        Dim t As Integer

        t = lstReportSection.Count

        If t.Equals(0) Then
            ' Every view here has rows, so this message appears only when none of the three
            ' section options was chosen.
            MessageBox.Show("印刷対象データが存在しません。")
        Else
            printer.Show(lstReportSection)
        End If

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads every undeleted burden certificate whose validity overlaps the period, keeps those of
    ''' 制度 2 that cover the edition's service types, and groups them by user. A user with no such
    ''' certificate has no key.
    ''' </summary>
    Private Function Get社福軽減データ(ByVal 開始日 As Date, ByVal 終了日 As Date) As Dictionary(Of String, List(Of stデータ_負担額データ))

        Dim ado As cAdo = fc.AdoObj_Seq
        Dim dic As Dictionary(Of String, List(Of stデータ_負担額データ))
        Dim st負担額 As stデータ_負担額データ
        ' Overlap test: the certificate starts on or before the period end and ends on or after
        ' the period start. Example: a certificate valid 2023/01/01 to 2023/06/30 overlaps
        ' 2023/04/01 to 2024/03/31 and is kept.
        Dim sql As String = String.Format("SELECT * FROM T_利用者情報_負担額 WHERE (有効期間_開始 <= '{0}') AND (有効期間_終了 >= '{1}') AND (レコード削除情報 IS NULL)", 終了日.ToString("yyyy/MM/dd"), 開始日.ToString("yyyy/MM/dd"))

        ' GetRs opens the result set. The loop then reads one certificate per record until EOF,
        ' and MoveNext advances at the end of each pass.
        ado.GetRs(sql)

        dic = New Dictionary(Of String, List(Of stデータ_負担額データ))

        Do While Not ado.EOF

            ' A new value is created for each record, so no field carries over from the previous
            ' certificate.
            st負担額 = New stデータ_負担額データ

            st負担額.FK_利用者 = ado.GetString("FK_利用者")
            st負担額.保険者番号 = ado.GetString("保険者番号")
            st負担額.被保険者番号 = ado.GetString("被保険者番号")
            st負担額.制度 = ado.GetString("制度")
            st負担額.制度_その他 = ado.GetString("制度_その他")
            st負担額.助成費の支給方法 = ado.GetString("助成費の支給方法")
            st負担額.小数点以下の調整方法 = ado.GetString("小数点以下の調整方法")
            st負担額.軽減額の算定方法 = ado.GetString("軽減額の算定方法")
            st負担額.食事負担額 = ado.GetInt("食事負担額")
            st負担額.食事負担額_小数点付き = ado.GetString("食事負担額_小数点付き")
            st負担額.利用者負担割合 = ado.GetInt("利用者負担割合")
            st負担額.利用者負担割合_小数点付き = ado.GetString("利用者負担割合_小数点付き")
            st負担額.食費居住費負担割合_小数点付き = ado.GetString("食費居住費負担割合_小数点付き")
            st負担額.社福_食費のみ_軽減率 = ado.GetInt("社福_食費のみ_軽減率")
            st負担額.社福_居住費のみ_軽減率 = ado.GetInt("社福_居住費のみ_軽減率")
            st負担額.交付年月日 = ado.GetDate("交付年月日")
            st負担額.有効期間_開始 = ado.GetDate("有効期間_開始")
            st負担額.有効期間_終了 = ado.GetDate("有効期間_終了")
            st負担額.特定負担限度額_食費 = ado.GetInt("特定負担限度額_食費")
            st負担額.特定負担限度額_ユニット型個室 = ado.GetInt("特定負担限度額_ユニット型個室")
            st負担額.特定負担限度額_ユニット型準個室 = ado.GetInt("特定負担限度額_ユニット型準個室")
            st負担額.特定負担限度額_従来型個室 = ado.GetInt("特定負担限度額_従来型個室")
            st負担額.特定負担限度額_多床室 = ado.GetInt("特定負担限度額_多床室")
            st負担額.種類11_訪問介護 = ado.GetString("種類11_訪問介護")
            st負担額.種類12_訪問入浴 = ado.GetString("種類12_訪問入浴")
            st負担額.種類13_訪問看護 = ado.GetString("種類13_訪問看護")
            st負担額.種類14_訪問リハ = ado.GetString("種類14_訪問リハ")
            st負担額.種類15_通所介護 = ado.GetString("種類15_通所介護")
            st負担額.種類16_通所リハ = ado.GetString("種類16_通所リハ")
            st負担額.種類17_用具貸与 = ado.GetString("種類17_用具貸与")
            st負担額.種類21_短期生活 = ado.GetString("種類21_短期生活")
            st負担額.種類22_短期老健 = ado.GetString("種類22_短期老健")
            st負担額.種類23_短期医療 = ado.GetString("種類23_短期医療")
            st負担額.種類31_療養指導 = ado.GetString("種類31_療養指導")
            st負担額.種類32_痴呆共同 = ado.GetString("種類32_痴呆共同")
            st負担額.種類36_地域密着型特定施設 = ado.GetString("種類36_地域密着型特定施設")
            st負担額.種類33_特定施設 = ado.GetString("種類33_特定施設")
            st負担額.種類43_サービス計画 = ado.GetString("種類43_サービス計画")
            st負担額.種類51_老人福祉施設 = ado.GetString("種類51_老人福祉施設")
            st負担額.種類52_老人保健施設 = ado.GetString("種類52_老人保健施設")
            st負担額.種類53_療養医療施設 = ado.GetString("種類53_療養医療施設")
            st負担額.種類54_小規模特養 = ado.GetString("種類54_小規模特養")
            st負担額.種類46_介護予防支援 = ado.GetString("種類46_介護予防支援")
            st負担額.種類61_介護予防訪問介護 = ado.GetString("種類61_介護予防訪問介護")
            st負担額.種類62_介護予防訪問入浴 = ado.GetString("種類62_介護予防訪問入浴")
            st負担額.種類63_介護予防訪問看護 = ado.GetString("種類63_介護予防訪問看護")
            st負担額.種類64_介護予防訪問リハ = ado.GetString("種類64_介護予防訪問リハ")
            st負担額.種類65_介護予防通所介護 = ado.GetString("種類65_介護予防通所介護")
            st負担額.種類66_介護予防通所リハ = ado.GetString("種類66_介護予防通所リハ")
            st負担額.種類67_介護予防用具貸与 = ado.GetString("種類67_介護予防用具貸与")
            st負担額.種類24_介護予防短期生活 = ado.GetString("種類24_介護予防短期生活")
            st負担額.種類25_介護予防短期老健 = ado.GetString("種類25_介護予防短期老健")
            st負担額.種類26_介護予防短期医療 = ado.GetString("種類26_介護予防短期医療")
            st負担額.種類34_介護予防療養指導 = ado.GetString("種類34_介護予防療養指導")
            st負担額.種類71_地域密着夜間対応訪問介護 = ado.GetString("種類71_地域密着夜間対応訪問介護")
            st負担額.種類72_地域密着通所介護 = ado.GetString("種類72_地域密着通所介護")
            st負担額.種類74_地域密着通所介護 = ado.GetString("種類74_地域密着通所介護")
            st負担額.種類73_小規模多機能 = ado.GetString("種類73_小規模多機能")
            st負担額.種類75_介護予防小規模多機能 = ado.GetString("種類75_介護予防小規模多機能")
            st負担額.種類38_短期痴呆共同 = ado.GetString("種類38_短期痴呆共同")
            st負担額.種類39_介護予防短期痴呆共同 = ado.GetString("種類39_介護予防短期痴呆共同")
            st負担額.種類27_特定施設短期利用 = ado.GetString("種類27_特定施設短期利用")
            st負担額.種類28_地域特定施設短期利用 = ado.GetString("種類28_地域特定施設短期利用")
            st負担額.種類2A_短期医療院 = ado.GetString("種類2A_短期医療院")
            st負担額.種類2B_介護予防短期医療院 = ado.GetString("種類2B_介護予防短期医療院")
            st負担額.種類55_介護医療院 = ado.GetString("種類55_介護医療院")
            st負担額.段階 = ado.GetString("段階")

            ' Starts True and is cleared when the edition's service-type flags do not qualify.
            Dim 対象 As Boolean = True

            ' The edition decides which service-type flags must equal "1". The final branch covers
            ' every edition not matched before it.
            If fc.Is特養版 Then
                ' Example: in the 特養 edition, a certificate with 種類21_短期生活 = "1" and 種類51_老人福祉施設 =
                ' "0" is kept, and one with both flags "0" is dropped. String.Equals is an exact
                ' ordinal match, so only the single character "1" qualifies.
                If st負担額.種類21_短期生活.Equals("1") OrElse st負担額.種類51_老人福祉施設.Equals("1") Then
                Else
                    対象 = False
                End If
            ElseIf fc.Is老健版 Then
                If st負担額.種類22_短期老健.Equals("1") OrElse st負担額.種類52_老人保健施設.Equals("1") Then
                Else
                    対象 = False
                End If
            ElseIf m認証.Is認証_生活介護版_GH Then
                If st負担額.種類38_短期痴呆共同.Equals("1") OrElse st負担額.種類39_介護予防短期痴呆共同.Equals("1") Then
                Else
                    対象 = False
                End If
            ElseIf m認証.Is認証_生活介護版_特定施設 Then
                If st負担額.種類27_特定施設短期利用.Equals("1") OrElse st負担額.種類28_地域特定施設短期利用.Equals("1") Then
                Else
                    対象 = False
                End If
            Else
                ' Every edition not matched above, including the 介護医療院 edition, tests the
                ' 種類2A_短期医療院 and 種類55_介護医療院 flags.
                If st負担額.種類2A_短期医療院.Equals("1") OrElse st負担額.種類55_介護医療院.Equals("1") Then
                Else
                    対象 = False
                End If
            End If

            If 対象 Then
                ' Only 制度 2 certificates are kept. A user may have several, and all are kept in
                ' the order read.
                If fc.ToInt(st負担額.制度, False).Equals(2) Then
                    ' Certificates of the same user are appended to one list, and Is社福軽減対象 later
                    ' checks all of them.
                    If dic.ContainsKey(st負担額.FK_利用者) = False Then
                        dic.Add(st負担額.FK_利用者, New List(Of stデータ_負担額データ))
                    End If
                    dic(st負担額.FK_利用者).Add(st負担額)
                End If
            End If

            ado.MoveNext()

        Loop

        Return dic

    End Function

    ''' <summary>
    ''' True when any certificate overlaps the month of kijunbi and its 助成費の支給方法 contains 受領委任払い. An
    ''' empty list gives False.
    ''' </summary>
    Private Function Is社福軽減対象(ByVal lst社福軽減 As List(Of stデータ_負担額データ), ByVal kijunbi As Date) As Boolean

        Dim st As Date
        Dim ed As Date
        Dim result As Boolean

        ' The month of kijunbi defines the overlap window. The caller passes the month's first
        ' day.
        st = fc.d日付関係.月初(kijunbi)
        ed = fc.d日付関係.月末(kijunbi)
        result = False

        For Each 負担額 As stデータ_負担額データ In lst社福軽減

            ' Example: a certificate valid from January 1 to June 15 overlaps June, since it
            ' starts before June 30 and ends after June 1. It does not overlap July, since it ends
            ' before July 1.
            If 負担額.有効期間_開始 <= ed AndAlso 負担額.有効期間_終了 >= st Then
                ' Contains is a substring test, so any 助成費の支給方法 text that includes 受領委任払い
                ' qualifies.
                If 負担額.助成費の支給方法.Contains("受領委任払い") Then
                    result = True
                    Exit For
                End If
            End If

        Next

        Return result

    End Function
End Class
