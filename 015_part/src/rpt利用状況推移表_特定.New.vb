' Sets up a GrapeCity section report of monthly usage counts from a Hashtable of output conditions
' passed to the constructor. The constructor stores the month count, capacity, period bounds and
' aggregation time in fields. It then writes the header texts for print date, period, aggregation
' time and facility name. Finally it groups the designer-created text boxes and lines into arrays
' per 要支援 row, and sets their visibility and line lengths from flags on m認証. All of this must
' follow InitializeComponent, which creates the controls these statements touch.
#Region "Imports"
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports FCLib
#End Region
Partial Public Class rpt利用状況推移表_特定
    Inherits GrapeCity.ActiveReports.SectionReport

    Public Sub New(ByVal 出力条件 As Hashtable)

        ' この呼び出しは、ARViewer での使用にデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        月数 = CInt(出力条件("月数"))
        定員 = CInt(出力条件("入所定員"))
        期間開始 = CDate(出力条件("対象期間開始"))
        期間終了 = CDate(出力条件("対象期間終了"))
        集計日 = CDate(出力条件("集計日"))

        SetControlProperty()

        '印刷日
        Me.TxtPrintDate.Text = "印刷日：" & fc.d日付関係.和暦YMD(CDate(出力条件("印刷日付")), False)
        '対象期間
        If 期間開始.Month = 4 AndAlso 月数 = 12 Then
            ' Replace rewrites one era-year label in the formatted year into the first-year form
            ' of the next era.
            Me.TxtHiduke.Text = "対象期間：" & fc.d日付関係.和暦Y(期間開始, False).Replace("平成31年", "令和元年") & "度"
        Else
            Me.TxtHiduke.Text = "対象期間：" & fc.d日付関係.和暦YM(期間開始, False) & " ～ " & fc.d日付関係.和暦YM(期間終了, False)
        End If
        Me.TxtShukeibi.Text = "集計日時：" & fc.d日付関係.和暦YMDHM(集計日)
        '事業所名
        If Get自社事業所名称() Is Nothing Then
            Me.TxtJigyosho.Text = ""
        Else
            Me.TxtJigyosho.Text = Get自社事業所名称()
        End If

        Dim _要支援１(),
            _要支援２() As TextBox

        ' Each array holds 30 boxes in the same order. The first 15 are the 実人数 row: 12 month
        ' cells, then total, average and share. The next 15 are the same columns for the 延べ人数 row.
        _要支援１ = New TextBox() {Me.Txt利用実人数要支援１_1, Me.Txt利用実人数要支援１_2, Me.Txt利用実人数要支援１_3, Me.Txt利用実人数要支援１_4,
                                        Me.Txt利用実人数要支援１_5, Me.Txt利用実人数要支援１_6, Me.Txt利用実人数要支援１_7, Me.Txt利用実人数要支援１_8,
                                        Me.Txt利用実人数要支援１_9, Me.Txt利用実人数要支援１_10, Me.Txt利用実人数要支援１_11, Me.Txt利用実人数要支援１_12,
                                        Me.Txt利用実人数要支援１_合計, Me.Txt利用実人数要支援１_平均, Me.Txt利用実人数要支援１_構成比,
                                        Me.Txt利用延べ人数要支援１_1, Me.Txt利用延べ人数要支援１_2, Me.Txt利用延べ人数要支援１_3, Me.Txt利用延べ人数要支援１_4,
                                        Me.Txt利用延べ人数要支援１_5, Me.Txt利用延べ人数要支援１_6, Me.Txt利用延べ人数要支援１_7, Me.Txt利用延べ人数要支援１_8,
                                        Me.Txt利用延べ人数要支援１_9, Me.Txt利用延べ人数要支援１_10, Me.Txt利用延べ人数要支援１_11, Me.Txt利用延べ人数要支援１_12,
                                        Me.Txt利用延べ人数要支援１_合計, Me.Txt利用延べ人数要支援１_平均, Me.Txt利用延べ人数要支援１_構成比}
        _要支援２ = New TextBox() {Me.Txt利用実人数要支援２_1, Me.Txt利用実人数要支援２_2, Me.Txt利用実人数要支援２_3, Me.Txt利用実人数要支援２_4,
                                        Me.Txt利用実人数要支援２_5, Me.Txt利用実人数要支援２_6, Me.Txt利用実人数要支援２_7, Me.Txt利用実人数要支援２_8,
                                        Me.Txt利用実人数要支援２_9, Me.Txt利用実人数要支援２_10, Me.Txt利用実人数要支援２_11, Me.Txt利用実人数要支援２_12,
                                        Me.Txt利用実人数要支援２_合計, Me.Txt利用実人数要支援２_平均, Me.Txt利用実人数要支援２_構成比,
                                        Me.Txt利用延べ人数要支援２_1, Me.Txt利用延べ人数要支援２_2, Me.Txt利用延べ人数要支援２_3, Me.Txt利用延べ人数要支援２_4,
                                        Me.Txt利用延べ人数要支援２_5, Me.Txt利用延べ人数要支援２_6, Me.Txt利用延べ人数要支援２_7, Me.Txt利用延べ人数要支援２_8,
                                        Me.Txt利用延べ人数要支援２_9, Me.Txt利用延べ人数要支援２_10, Me.Txt利用延べ人数要支援２_11, Me.Txt利用延べ人数要支援２_12,
                                        Me.Txt利用延べ人数要支援２_合計, Me.Txt利用延べ人数要支援２_平均, Me.Txt利用延べ人数要支援２_構成比}

        Dim list_lin利用実人数1(),
            list_lin利用延べ人数1() As Line

        ' Only the 要支援１ rows get lines. There are 15 per row, in the same column order as the text
        ' boxes.
        list_lin利用実人数1 = New Line() {Me.lin利用実人数要支援１_1, Me.lin利用実人数要支援１_2, Me.lin利用実人数要支援１_3, Me.lin利用実人数要支援１_4,
                                        Me.lin利用実人数要支援１_5, Me.lin利用実人数要支援１_6, Me.lin利用実人数要支援１_7, Me.lin利用実人数要支援１_8,
                                        Me.lin利用実人数要支援１_9, Me.lin利用実人数要支援１_10, Me.lin利用実人数要支援１_11, Me.lin利用実人数要支援１_12,
                                        Me.lin利用実人数要支援１_合計, Me.lin利用実人数要支援１_平均, Me.lin利用実人数要支援１_構成比}
        list_lin利用延べ人数1 = New Line() {Me.lin利用延べ人数要支援１_1, Me.lin利用延べ人数要支援１_2, Me.lin利用延べ人数要支援１_3, Me.lin利用延べ人数要支援１_4,
                                        Me.lin利用延べ人数要支援１_5, Me.lin利用延べ人数要支援１_6, Me.lin利用延べ人数要支援１_7, Me.lin利用延べ人数要支援１_8,
                                        Me.lin利用延べ人数要支援１_9, Me.lin利用延べ人数要支援１_10, Me.lin利用延べ人数要支援１_11, Me.lin利用延べ人数要支援１_12,
                                        Me.lin利用延べ人数要支援１_合計, Me.lin利用延べ人数要支援１_平均, Me.lin利用延べ人数要支援１_構成比}

        Dim tbx As TextBox
        Dim tbx2 As TextBox
        Dim lin1 As Line
        Dim lin2 As Line

        ' 要支援１ boxes are hidden when either flag is set. 要支援２ boxes are hidden only under
        ' 地域密着型特定施設, so the GH flag alone leaves 要支援２ visible.
        For Each tbx In _要支援１
            If m認証.Is認証_生活介護版_GH OrElse m認証.Is認証_生活介護版_地域密着型特定施設 Then
                tbx.Visible = False
            Else
                tbx.Visible = True
            End If
        Next
        For Each tbx2 In _要支援２
            If m認証.Is認証_生活介護版_地域密着型特定施設 Then
                tbx2.Visible = False
            Else
                tbx2.Visible = True
            End If
        Next

        ' The lines are shown exactly when the 要支援１ boxes are hidden, and their lower end Y2 is
        ' set per flag. GH is tested first, so if both flags were true the GH lengths (4.84 cm
        ' here, 12.705 cm below) win. Centimetre figures go through CmToInch because ActiveReports
        ' positions are in inches.
        For Each lin1 In list_lin利用実人数1
            If m認証.Is認証_生活介護版_GH Then
                lin1.Visible = True
                lin1.Y2 = CmToInch(4.84F)
            ElseIf m認証.Is認証_生活介護版_地域密着型特定施設 Then
                lin1.Visible = True
                lin1.Y2 = CmToInch(5.445F)
            Else
                lin1.Visible = False
            End If
        Next
        For Each lin2 In list_lin利用延べ人数1
            If m認証.Is認証_生活介護版_GH Then
                lin2.Visible = True
                lin2.Y2 = CmToInch(12.705F)
            ElseIf m認証.Is認証_生活介護版_地域密着型特定施設 Then
                lin2.Visible = True
                lin2.Y2 = CmToInch(13.31F)
            Else
                lin2.Visible = False
            End If
        Next

        ' Only under 地域密着型特定施設 is the horizontal end of both row lines moved to 6.418 cm.
        ' Otherwise they keep their designer positions.
        If m認証.Is認証_生活介護版_地域密着型特定施設 Then
            lin利用実人数1.X2 = CmToInch(6.418F)
            lin利用延べ人数1.X2 = CmToInch(6.418F)
        End If

    End Sub


#Region " ActiveReports デザイナーで生成されたコード "

    ''' <summary>
    ''' The constructor fills these header boxes with the facility name, the period and the print
    ''' date.
    ''' </summary>
    Private WithEvents TxtJigyosho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtHiduke As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TxtPrintDate As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' Single lines for the two count rows, whose X2 the constructor may move.
    ''' </summary>
    Private WithEvents lin利用実人数1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用延べ人数1 As GrapeCity.ActiveReports.SectionReportModel.Line

    ''' <summary>
    ''' Column lines of the 要支援１ rows, referenced through the constructor's line arrays.
    ''' </summary>
    Private WithEvents lin利用実人数要支援１_構成比 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用延べ人数要支援１_1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用延べ人数要支援１_2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用延べ人数要支援１_3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用延べ人数要支援１_4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用延べ人数要支援１_5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用延べ人数要支援１_6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用延べ人数要支援１_7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用延べ人数要支援１_8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用延べ人数要支援１_9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用延べ人数要支援１_10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用延べ人数要支援１_11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用延べ人数要支援１_12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用延べ人数要支援１_合計 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用延べ人数要支援１_平均 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents lin利用延べ人数要支援１_構成比 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Receives the aggregation date and time stored in 集計日.
    ''' </summary>
    Private WithEvents TxtShukeibi As GrapeCity.ActiveReports.SectionReportModel.TextBox

#End Region

End Class
