' Fills the header of a usage-trend report from a Hashtable of output conditions handed to the
' constructor. The constructor first copies the month count, capacity, period bounds and
' aggregation date into fields, then calls SetControlProperty, then writes the print date, target
' period, aggregation timestamp and office name into header text boxes. FCLib's Japanese-calendar
' formatters produce all the date text. The period line is a single fiscal-year label or a month
' range, depending on the start month and the month count.
Imports FCLib.fcReport

Partial Public Class rpt利用状況推移表
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' WithEvents lets these controls take handlers declared with Handles. The text boxes follow a
    ''' row-then-column naming pattern, with column suffixes 1 to 12 plus 合計, 平均 and 構成比.
    ''' </summary>
    Private WithEvents Txt利用延べ人数負担２_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Txt利用延べ人数負担１_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数負担１_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数負担１_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数負担１_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数負担１_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数負担１_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数負担１_合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数負担１_12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数負担１_11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数負担１_10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数負担１_9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数負担１_8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数負担１_7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数負担１_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数負担１_構成比 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_構成比 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_合計 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_平均 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Txt利用延べ人数要介護５_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line35 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line41 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line42 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line43 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line44 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line45 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line46 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line47 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line48 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line49 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line50 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line51 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line52 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line53 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Txt対象サービス As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line54 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line55 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line56 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line57 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line58 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line59 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line60 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line61 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line62 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line63 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label44 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TxtShukeibi As GrapeCity.ActiveReports.SectionReportModel.TextBox

    Public Sub New(ByVal 出力条件 As Hashtable)

        ' デザイナ サポートに必要なコール。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.月数 = CType(出力条件("月数"), Integer)
        ' Every condition is read by its Japanese key. A missing key returns Nothing, which CType
        ' turns into 0 for Integer or the default Date rather than raising an error. A value that
        ' cannot be converted throws InvalidCastException instead.
        Me.定員 = CType(出力条件("入所定員"), Integer)
        Me.期間開始 = CType(出力条件("対象期間開始"), Date)
        Me.期間終了 = CType(出力条件("対象期間終了"), Date)
        Me.集計日 = CType(出力条件("集計日"), Date)

        ' Called only after all five fields are assigned, so anything it reads from them already
        ' reflects 出力条件.
        SetControlProperty()

        '印刷日付
        Me.TxtPrintDate.Text = "印刷日：" & FCLib.fc.d日付関係.和暦YMD(CDate(出力条件("印刷日付")), False)

        '対象期間
        If 期間開始.Month.Equals(4) AndAlso 月数.Equals(12) Then
            ' A period that starts in April and spans 12 months is shown as one year followed by
            ' 度, a fiscal-year label. Any 平成31年 in the formatted year is rewritten to 令和元年, so
            ' that year's label uses the new era name. 期間終了 is not consulted on this path.
            Me.TxtHiduke.Text = "対象期間：" & FCLib.fc.d日付関係.和暦Y(期間開始, False).Replace("平成31年", "令和元年") & "度"
        Else
            ' Any other shape falls through to a start–end month range. For example, an April
            ' start with 月数 = 6, or a 12-month period starting in January, is printed as
            ' 和暦YM(期間開始) ～ 和暦YM(期間終了).
            Me.TxtHiduke.Text = "対象期間：" & FCLib.fc.d日付関係.和暦YM(期間開始, False) & " ～ " & FCLib.fc.d日付関係.和暦YM(期間終了, False)
        End If

        '集計日時
        Me.TxtShukeibi.Text = "集計日時：" & FCLib.fc.d日付関係.和暦YMDHM(集計日)

        '事業所タイトル
        If mBrivariaModule.Get自社事業所名称 Is Nothing Then
            ' When no own-office name is available, the title is blanked rather than left with
            ' whatever text it held before.
            Me.TxtJigyosho.Text = ""
        Else
            ' The name getter is called a second time here, so the printed text is the value
            ' returned by this second call.
            Me.TxtJigyosho.Text = mBrivariaModule.Get自社事業所名称
        End If
    End Sub

End Class
