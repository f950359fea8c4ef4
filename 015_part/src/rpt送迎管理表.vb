' Builds an ActiveReports section report for the 送迎管理表 sheet. The constructor fills the page
' header from the filter pairs, target date, time band, sort order and author. It fills the footer
' from the company info, and it can also hide the 送迎 column. When the report footer formats, a
' memo subreport receives the same data list and visibility flag. ReportStart corrects the print
' width, and ReportEnd draws the trial-version text.
Imports CodeBase2017.Reports
Imports FCLib
Imports FCLib.fc.d日付関係
Imports FCLib.ArrayEx
Imports FCLib.DateTimeEx
Imports FCLib.Enabler
Imports FCLib.FlowControl
Imports FCLib.GrapeCityEx
Imports FcReports
Imports GrapeCity.ActiveReports
Imports System.Text

Public Class rpt送迎管理表

    Public Shared ReadOnly 帳票タイトル As String = "送迎管理表"

    Private ReadOnly 対象日 As Date
    Private ReadOnly 作成者名 As String

    Private ReadOnly 自社情報 As cデータ_登録_自社情報 = mCashManager.Get自社情報()

    Private ReadOnly 送迎区分Visible As Boolean

    ''' <summary>
    ''' データソース
    ''' </summary>
    Public Property DataSourceAsList As IList(Of c一覧表示_送迎管理)
        Set(value As IList(Of c一覧表示_送迎管理))
            ' The list is stored as the base data source itself. ReportFooter_Format reads it back
            ' through the getter to feed the memo subreport.
            MyBase.DataSource = value
        End Set
        Get
            Return MyBase.DataSource
        End Get
    End Property


    Public Sub New(
            対象日 As Date,
            作成者名 As String,
            抽出条件1PairList As PairList(Of String, String),
            抽出条件2PairList As PairList(Of String, String),
            時間帯Pair As KeyValuePair(Of String, String),
            表示順 As String,
            送迎区分Visible As Boolean)

        'このコール は、デザイナーで必要です。
        InitializeComponent()

        Me.送迎区分Visible = 送迎区分Visible

        c印刷関連.CorrectPaperSize(Me)

        Me.対象日 = 対象日

        Me.作成者名 = 作成者名


        Dim 印刷日 As DateTime = DateTime.Today

        Dim 対象日TextValue As String

        Dim 抽出条件1String = New StringBuilder()
        For Each item In 抽出条件1PairList
            If 抽出条件1String.Length > 0 Then
                抽出条件1String.Append("　")
            End If
            抽出条件1String.AppendFormat("{0}：{1}", item.Key, item.Value)
        Next

        Dim 抽出条件2String = New StringBuilder()
        For Each item In 抽出条件2PairList
            If 抽出条件2String.Length > 0 Then
                抽出条件2String.Append("　")
            End If
            抽出条件2String.AppendFormat("{0}：{1}", item.Key, item.Value)
        Next

        対象日TextValue = $"対象日：{fc.d日付関係.和暦YMD(Me.対象日)}{fc.d日付関係.曜日_カッコつき1文字(Me.対象日)}"
        Dim 時間帯TextValue As String = $"{時間帯Pair.Key}：{時間帯Pair.Value}"

        Me.textHeaderUpperLeft.Width = 4
        Me.textHeaderUpperLeft.Top -= 0.1F
        Me.textHeaderUpperLeft.Height *= 2
        Me.textHeaderUpperLeft.MultiLine = True
        Me.textHeaderUpperLeft.WrapMode = GrapeCity.ActiveReports.Document.Section.WrapMode.NoWrap
        Me.textHeaderUpperLeft.Font = New Drawing.Font(
                Me.textHeaderUpperLeft.Font.FontFamily, 9)
        Me.textHeaderUpperLeft.Text = $"{抽出条件1String}{vbCrLf}{抽出条件2String}"

        Me.textHeaderUnderLeft.Width = 4
        Me.textHeaderUnderLeft.Font = New Drawing.Font(
                Me.textHeaderUnderLeft.Font.FontFamily, 9)
        Me.textHeaderUnderLeft.Text = $"{対象日TextValue}　{時間帯TextValue}"

        Me.textHeaderCenter.Font = New Drawing.Font("ＭＳ Ｐゴシック", 16)
        Me.textHeaderCenter.Text = $"{帳票タイトル}（{表示順}）"
        ' Mid from position 1 with length 11 keeps at most the first 11 characters of the author
        ' name.
        Me.textHeaderUpperRight.Text = "作成者：" & Mid(Me.作成者名, 1, 11)
        Me.textHeaderUnderRight.Text = "印刷日：" & fc.d日付関係.和暦YMD(印刷日) & fc.d日付関係.曜日_カッコつき1文字(印刷日)

        Me.textFooterLeft.Text = 自社情報.事業所名称
        Me.textFooterRight.Text = 帳票タイトル

        ' This runs after all header text is set, so it works only on layout.
        If Not 送迎区分Visible Then
            Hide送迎列()
        End If

    End Sub

    Private Sub rpt送迎管理表_ReportStart(sender As Object, e As System.EventArgs) Handles Me.ReportStart
        ' The width correction runs at ReportStart, before any section formats.
        c印刷関連.CorrectPrintWidth(Me)
    End Sub

    Private Sub Detail_Format(sender As Object, e As System.EventArgs) Handles Detail.Format

    End Sub


    Private Sub ReportFooter_Format(sender As Object, e As System.EventArgs) Handles ReportFooter.Format
        ' A new memo subreport is built on each footer format. It gets the same 送迎区分Visible flag,
        ' so its columns match this report.
        Dim メモ = New rpt送迎管理表_メモ(送迎区分Visible)
        メモ.DataSourceAsList = DataSourceAsList
        Me.subメモ.Report = メモ
    End Sub

    Private Sub rpt同報FAX_ReportEnd(sender As Object, e As EventArgs) Handles Me.ReportEnd

        レポート_base.Draw体験版Text(Me)

    End Sub


    Private Sub Hide送迎列()
        ' The shift distance is the 送迎 column's width, measured between its two header lines. For
        ' example, lines at 3.0 and 3.5 give 0.5.
        Dim 同行者左移動量 = Me.linHeader送迎Right.X1 - Me.linHeader送迎Left.X1
        Me.lbl送迎.Visible = False
        Me.linHeader送迎Right.Visible = False
        ' Controls wholly between the time column's left edge and the 同行者 left line slide left by
        ' the distance. The 同行者 label then grows left by the same amount, which closes the gap.
        ShiftControlsLeft(Me.GroupHeaderOnPage, Me.lbl時刻.Left, Me.linHeader同行者Left.X1, 同行者左移動量)
        GrowControlToLeft(Me.lbl同行者, 同行者左移動量)

        Me.txt送迎.Visible = False
        Me.linDetail送迎Right.Visible = False
        ' The same shift is repeated for the detail row, using its own controls and lines.
        ShiftControlsLeft(Me.Detail, Me.txt時刻.Left, Me.linDetail同行者Left.X1, 同行者左移動量)
        GrowControlToLeft(Me.txt同行者, 同行者左移動量)

    End Sub

    Public Shared Sub ShiftControlsLeft(sec As SectionReportModel.Section, rangeLeft As Single, rangeRight As Single, distance As Single)
        Dim ctl As SectionReportModel.ARControl
        For Each ctl In sec.Controls
            ' Only controls lying entirely inside the range are moved. Controls that cross either
            ' bound keep their position.
            If rangeLeft <= ctl.Left AndAlso
                        ctl.Left + ctl.Width <= rangeRight Then
                ctl.Left -= distance
            End If
        Next
    End Sub
    Public Shared Sub GrowControlToLeft(ctl As SectionReportModel.ARControl, distance As Single)
        ' Left drops and Width grows by the same amount, so the right edge stays put. For example,
        ' Left 4 and Width 1 with distance 0.5 give Left 3.5 and Width 1.5, still ending at 5.
        ctl.Left -= distance
        ctl.Width += distance
    End Sub

End Class
