' Builds a paginated report: it fills the shared header and footer with the plan number and user
' name, then places the supplied section reports into ten subreport slots in order. Consecutive
' short-term goal row reports are grouped into tables of at most three rows. Reports with no data
' are skipped. The page numbers are passed in by the caller and written into the footer when the
' report starts.
Imports FCLib
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Partial Public Class rpt栄養ケア計画書_base
    Inherits FcReports.レポート_base
    ''' <summary>
    ''' Slots sr_1 to sr_10 are added in order by the constructor; addreport fills them by the
    ''' counter index, so the first placed report goes into sr_1.
    ''' </summary>
    Dim subReportList As New List(Of SubReport)

    Sub New(データ As cデータ_サービス計画_栄養ケア計画_計画書, 印刷オプション As cデータ_サービス計画_栄養ケア計画_計画書_印刷オプション, ListOfReport As List(Of SectionReport),
            ByVal 現在ページ As Integer, ByVal 合計ページ数 As Integer)
        ' この呼び出しは、デザイナで必要です。
        InitializeComponent()
        m現在ページ = 現在ページ
        m合計ページ数 = 合計ページ数

        Dim data = データ

        ' レイアウト印刷時に共通部分を設定
        レイアウト = fcReport印刷.fcレポートレイアウト作成(" 栄養ケア計画書", fcReport印刷.fc_レイアウトパターン.ノーマル_なし)

        With レイアウト
            .Txtヘッダ中央.Font = New Font("ＭＳ ゴシック", 15)
            ' The "00" format pads the plan number to two digits, so 3 prints as "03" and 12 as
            ' "12".
            .Txtヘッダ右下.Text = $"計画書No：{data.計画書番号.ToString("00")}"

            .Txtヘッダ右下.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
            .Txtヘッダ左下.Text = "利用者名："

            .Txtフッタ右.Text = "：栄養ケア計画書"
        End With
        Dim Txtヘッダ名前 As New TextBox
        Txtヘッダ名前.Height = 0.2
        Txtヘッダ名前.Left = 0.7291339
        Txtヘッダ名前.Name = "Txtヘッダ名前"
        Txtヘッダ名前.Style = "vertical-align: middle"
        Txtヘッダ名前.Text = data.利用者氏名
        Txtヘッダ名前.Top = 0.4661418
        Txtヘッダ名前.Visible = True
        Txtヘッダ名前.Width = 2.087
        レイアウト._ヘッダコントロール.Add("Txtヘッダ名前", Txtヘッダ名前)
        ' The name gets size 10, or size 6 when it is longer than 24 bytes, so long names still
        ' fit the fixed width.
        Txtヘッダ名前.Font = getLabel(Txtヘッダ名前, data.利用者氏名, 10, 6, 24)
        Dim txtフッター名前 As New TextBox
        txtフッター名前.Height = 0.1590551
        txtフッター名前.Left = 0.2086614
        txtフッター名前.Name = "txtフッター名前"
        txtフッター名前.Style = "text-align: right; vertical-align: middle"
        txtフッター名前.Text = data.利用者氏名
        txtフッター名前.Top = 0.07244095
        txtフッター名前.Visible = True
        txtフッター名前.Width = 5.726772
        レイアウト._フッタコントロール.Add("txtフッター名前", txtフッター名前)
        txtフッター名前.Font = getLabel(txtフッター名前, data.利用者氏名, 10, 6, 24)

        With レイアウト
            ' The footer's left text uses the same rule with a 50-byte threshold.
            .Txtフッタ左.Font = getLabel(.Txtフッタ左, .Txtフッタ左.Text, 10, 6, 50)
            .Txtフッタ左.Height = 0.3
            .Txtフッタ左.Width = 3.093701 * 1
        End With
        data = Nothing
        subReportList.Add(sr_1)
        subReportList.Add(sr_2)
        subReportList.Add(sr_3)
        subReportList.Add(sr_4)
        subReportList.Add(sr_5)
        subReportList.Add(sr_6)
        subReportList.Add(sr_7)
        subReportList.Add(sr_8)
        subReportList.Add(sr_9)
        subReportList.Add(sr_10)


        Dim list As New List(Of rpt_s栄養ケア_短期目標_各行)
        ' Goal rows collect in list until it is flushed as one table; every other report gets its
        ' own slot in input order.
        For i As Integer = 0 To ListOfReport.Count - 1
            Dim rpt As SectionReport = ListOfReport(i)

            ' Reports with no DataSource or no rows take no slot, and the cast requires a
            ' DataTable.
            If rpt.DataSource Is Nothing Then Continue For
            If CType(rpt.DataSource, DataTable).Rows.Count = 0 Then Continue For

            If TypeOf rpt Is rpt_s栄養ケア_短期目標_各行 AndAlso list.Count < 4 Then
                list.Add(rpt)
                ' The table is flushed at three rows or at the last report. For example, five
                ' consecutive goal rows give a table of three followed by a table of two.
                If list.Count = 3 OrElse i = ListOfReport.Count - 1 Then GoTo NEXT_LOOP
                ' Gathering continues only while the next report that has data is also a goal row;
                ' otherwise the partial table is flushed now.
                If isNextGoalRow(ListOfReport, i) Then Continue For
NEXT_LOOP:
                addreport(New rpt_s栄養ケア_短期目標_テーブル(list))
                list = New List(Of rpt_s栄養ケア_短期目標_各行)
            Else
                ' A spacing and rule report goes in front only when a normal table would land in
                ' the very first slot.
                If TypeOf rpt Is rpt_s栄養ケア_通常テーブル AndAlso counter = 0 Then
                    addreport(New rpt_s栄養ケア_余白と罫線(0.007874, True))
                End If
                addreport(rpt)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Index of the next free slot, advanced by each addreport call.
    ''' </summary>
    Dim counter As Integer = 0
    Private Sub addreport(rpt As SectionReport)
        subReportList(counter).Report = rpt
        counter += 1
    End Sub

    ''' <summary>
    ''' Skips reports that have no data and reports whether the first one with rows is a goal row.
    ''' It returns False if none is left.
    ''' </summary>
    Private Shared Function isNextGoalRow(reports As List(Of SectionReport), index As Integer) As Boolean
        For j As Integer = index + 1 To reports.Count - 1
            Dim nextRpt As SectionReport = reports(j)
            If nextRpt.DataSource Is Nothing Then Continue For
            If CType(nextRpt.DataSource, DataTable).Rows.Count = 0 Then Continue For
            Return TypeOf nextRpt Is rpt_s栄養ケア_短期目標_各行
        Next
        Return False
    End Function

    Private m現在ページ As Integer
    Private m合計ページ数 As Integer

    Protected Overrides Sub レポート_base_ReportStart(sender As Object, e As EventArgs)
        MyBase.レポート_base_ReportStart(sender, e)

        ' Clearing the summary settings keeps the fixed page numbers from the constructor instead
        ' of a computed count.
        With CType(レイアウト._フッタコントロール("Txt現在ページ"), TextBox)
            .SummaryFunc = Nothing
            .SummaryRunning = Nothing
            .SummaryType = Nothing
            .Text = m現在ページ.ToString
        End With

        With CType(レイアウト._フッタコントロール("Txt最大ページ"), TextBox)
            .SummaryFunc = Nothing
            .SummaryRunning = Nothing
            .SummaryType = Nothing
            .Text = m合計ページ数.ToString
        End With

    End Sub

    ''' <summary>
    ''' Measures the text with ByteLengthFromString. A length strictly greater than splitIndex picks
    ''' smallerSize, so with splitIndex 24, 24 bytes stays large and 25 bytes becomes small.
    ''' </summary>
    Public Shared Function getLabel(lbl As ARControl, ByVal checkedText As String, ByVal largerSize As Single, ByVal smallerSize As Single, splitIndex As Integer) As Font
        Dim intBytes As Integer = FCLib.fc.s文字関係.ByteLengthFromString(checkedText)
        If intBytes > splitIndex Then
            Return New Font("ＭＳ ゴシック", smallerSize)
        End If
        Return New Font("ＭＳ ゴシック", largerSize)
    End Function
End Class
