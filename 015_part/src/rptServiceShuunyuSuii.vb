' Builds a monthly trend report whose header rows show one count per month, followed by a total
' and an average. The constructor reads the month count, the period, the tally date and the print
' date from the condition table, and keeps the header and footer data arrays. It then calls
' SetControlProperty to blank the monthly labels and the group text boxes before it writes the
' page-header texts. GroupHeader1_Format runs when a group header is formatted. It fills the
' per-month boxes from hdデータ and derives the total and the average from the same values.
Partial Public Class rpt事業収入推移表_その他
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Reads only hdデータ and 月数, so every group produced by the 入所短期区分 grouping shows the same
    ''' figures.
    ''' </summary>
    Private Sub GroupHeader1_Format(sender As Object, e As EventArgs) Handles GroupHeader1.Format
        With Me
            ' Fresh instance used only as an accumulator for the running total.
            Dim hdsum As New 事業収入推移表HDデータ
            ' 月数 must be between 1 and 12, because boxes exist only for 1 to 12. hdデータ is read
            ' from index 1 upward and index 0 is never read, so the array needs at least 月数 + 1
            ' elements.
            For i = 1 To 月数
                ' The box is found by building its name, so month i goes to Txt利用実人数i. The "#,##0"
                ' format turns 1234 into "1,234".
                CType(.GroupHeader1.Controls("Txt利用実人数" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.TextBox).Value = hdデータ(i).利用実人数.ToString("#,##0")
                hdsum.利用実人数 += hdデータ(i).利用実人数
            Next
            ' With 3 months of 10, 12 and 14, the total shows "36".
            .Txt利用実人数合計.Value = hdsum.利用実人数.ToString("#,##0")
            ' Divides by the month count, not by the number of non-zero months. With the same
            ' example, the average shows 36 / 3 = "12.0" with one decimal place.
            .Txt利用実人数平均.Value = (hdsum.利用実人数 / 月数).ToString("#,##0.0")
        End With
    End Sub
    ''' <summary>
    ''' The condition table must hold 月数, 対象期間開始, 対象期間終了, 集計日 and 印刷日付 in forms that CInt and CDate
    ''' accept.
    ''' </summary>
    Public Sub New(ByVal 出力条件 As Collections.Hashtable, ByVal hdData As 事業収入推移表HDデータ(), ByVal ftData As 事業収入推移表FTデータ())


        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        月数 = CInt(出力条件("月数"))
        期間開始 = CDate(出力条件("対象期間開始"))
        期間終了 = CDate(出力条件("対象期間終了"))
        集計日 = CDate(出力条件("集計日"))
        hdデータ = hdData
        ftデータ = ftData
        ' Must follow InitializeComponent so that the controls exist. The clearing happens before
        ' the page-header texts below are set.
        SetControlProperty()

        ' The print date is written in Japanese era form.
        Me.TxtPrintDate.Text = "印刷日：" & FCLib.fc.d日付関係.和暦YMD(CDate(出力条件("印刷日付")), False)
        ' Only a period that starts in April and spans exactly 12 months is shown as a single
        ' fiscal year with "度". For example, an October start with 12 months, or an April start
        ' with 6 months, falls to the range form.
        If (期間開始.Month.Equals(4) AndAlso 月数.Equals(12)) Then
            ' The era-year label is text-replaced so that a fiscal year starting in April of that
            ' era year prints under the new era's first-year name.
            Me.TxtHiduke.Text = "対象期間：" & FCLib.fc.d日付関係.和暦Y(期間開始, False).Replace("平成31年", "令和元年") & "度"
        Else
            ' Shows the start and end months as era year-month values joined by "～".
            Me.TxtHiduke.Text = "対象期間：" & FCLib.fc.d日付関係.和暦YM(期間開始, False) & " ～ " & FCLib.fc.d日付関係.和暦YM(期間終了, False)
        End If
        Me.TxtShukeibi.Text = "集計日時：" & FCLib.fc.d日付関係.和暦YMDHM(集計日)
        ' The lookup runs twice. When it returns Nothing, the box shows an empty string.
        If mBrivariaModule.Get自社事業所名称() Is Nothing Then
            Me.TxtJigyosho.Text = ""
        Else
            Me.TxtJigyosho.Text = mBrivariaModule.Get自社事業所名称()
        End If
    End Sub

    ''' <summary>
    ''' Blanks the layout's design-time placeholder text so that only values set at run time appear.
    ''' </summary>
    Private Sub SetControlProperty()
        ' Clears all twelve month captions whatever the value of 月数.
        For i As Integer = 1 To 12
            CType(PageHeader.Controls("Lbl月" & i.ToString), GrapeCity.ActiveReports.SectionReportModel.Label).Text = ""
        Next
        ' Clears only text boxes. Labels and lines in this section are left unchanged.
        For i As Integer = 0 To GroupHeader1.Controls.Count - 1
            If TypeOf GroupHeader1.Controls(i) Is GrapeCity.ActiveReports.SectionReportModel.TextBox Then
                CType(GroupHeader1.Controls(i), GrapeCity.ActiveReports.SectionReportModel.TextBox).Text = ""
            End If
        Next

        For i As Integer = 0 To GroupFooter1.Controls.Count - 1
            If TypeOf GroupFooter1.Controls(i) Is GrapeCity.ActiveReports.SectionReportModel.TextBox Then
                CType(GroupFooter1.Controls(i), GrapeCity.ActiveReports.SectionReportModel.TextBox).Text = ""
            End If
        Next

        ' Breaks groups on the 入所短期区分 field of the data source, so GroupHeader1 formats once per
        ' distinct run of that value.
        Me.GroupHeader1.DataField = "入所短期区分"

    End Sub

    ''' <summary>
    ''' Designer-created controls. WithEvents lets section events be handled by name.
    ''' </summary>
    Private WithEvents Txt前年1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Txt付帯サービス1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt付帯サービス2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt付帯サービス3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt付帯サービス4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt付帯サービス5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt付帯サービス6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt付帯サービス7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt付帯サービス8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt付帯サービス9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt付帯サービス10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt付帯サービス11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt付帯サービス12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line40 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line41 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line42 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line43 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line45 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line46 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line47 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line48 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line49 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line50 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line51 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line52 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line53 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line54 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line55 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line56 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line57 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line58 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line59 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' The total and average boxes are referenced directly, while the monthly boxes are looked up
    ''' by name in GroupHeader1_Format.
    ''' </summary>
    Private WithEvents Txt利用実人数平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用実人数1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line18 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line24 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line25 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line26 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line27 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line28 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line29 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line30 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line31 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line32 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line33 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line34 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line35 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line36 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line37 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line38 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line19 As GrapeCity.ActiveReports.SectionReportModel.Line
End Class
