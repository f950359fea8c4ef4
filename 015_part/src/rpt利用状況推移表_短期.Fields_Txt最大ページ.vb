' Declares the controls and private state of an ActiveReports section report laid out as a ruled
' grid of twelve month columns, with a row of twelve text boxes, a row of four text boxes, labels
' and header text boxes. Every control is a Friend WithEvents field, so other parts of this
' partial class can attach handlers with Handles clauses, and any code in the assembly can read or
' set the boxes. Each field is Nothing until a control instance is assigned, so code that fills
' the boxes must run after the controls exist. The private Integer and Date fields at the end
' start at zero and Date.MinValue.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rpt利用状況推移表_短期
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Because the field is WithEvents, assigning a new Shape to it detaches any Handles-bound
    ''' handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    ''' <summary>
    ''' Txt最大ページ and Txt現在ページ are two independent TextBox fields; nothing declared here links one
    ''' value to the other.
    ''' </summary>
    Friend WithEvents Txt最大ページ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt現在ページ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox13 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' TxtJigyosho is a plain TextBox field, and nothing declared in this class sets its text.
    ''' </summary>
    Friend WithEvents TxtJigyosho As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    ''' <summary>
    ''' TxtHiduke and TxtPrintDate are TextBox fields with no declared tie to 集計日 or the period
    ''' fields below, so whatever code shows those dates must copy them into these boxes itself.
    ''' </summary>
    Friend WithEvents TxtHiduke As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TxtPrintDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' The Line and Shape fields only draw the grid. The number in a Line name does not give its
    ''' position, and Line19 and Line25 are declared far from their neighbours in the sequence.
    ''' </summary>
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Line2 through Line18 follow in unbroken numeric order, and the next field in this run is
    ''' Line20.
    ''' </summary>
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line13 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line14 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line15 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line16 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line17 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line18 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line21 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line22 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line23 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line24 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Line26 follows Line24 here; Line25 is declared further down, in the block after the four
    ''' per-day boxes.
    ''' </summary>
    Friend WithEvents Line26 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line27 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line28 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line29 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line30 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line31 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line32 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line33 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line34 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Line36 follows Line34 here; Line35 is declared in the later block next to Line25.
    ''' </summary>
    Friend WithEvents Line36 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line37 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Label2, Label15, Label16 and Label17 are separate labels whose numbers skip, so no loop over
    ''' a numeric suffix reaches all of them.
    ''' </summary>
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' There are twelve month header labels. Every month box below is tied to its column by its
    ''' numeric suffix: box n belongs under Lbl月n. Several rows are declared out of order, so the
    ''' order of this list does not give the column order.
    ''' </summary>
    Friend WithEvents Lbl月12 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' The month labels run from 12 down to 1, the reverse of the column numbering.
    ''' </summary>
    Friend WithEvents Lbl月11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Lbl月1 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Line40 sits between the month header labels and the first row of month boxes in this list.
    ''' </summary>
    Friend WithEvents Line40 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' These twelve boxes are separate fields, not an array, so code that fills them by month must
    ''' name each one or look it up by name; a loop counter of 5 does not reach Txt利用実人数5 on its
    ''' own.
    ''' </summary>
    Friend WithEvents Txt利用実人数12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt利用実人数11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt利用実人数10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt利用実人数9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt利用実人数8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt利用実人数7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt利用実人数6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt利用実人数5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt利用実人数4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt利用実人数3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt利用実人数2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt利用実人数1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Label23, Label28, Label29, Label27 and Label24 are five labels declared out of numeric
    ''' order.
    ''' </summary>
    Friend WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Only four boxes carry this name, with suffixes _4 down to _1, so this naming covers four
    ''' columns rather than the twelve of the month row above.
    ''' </summary>
    Friend WithEvents Txt1日当りの利用人数要支援１_4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt1日当りの利用人数要支援１_3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt1日当りの利用人数要支援１_2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Txt1日当りの利用人数要支援１_1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Line25 and Line35 appear here, apart from the first run of Line fields, before the unbroken
    ''' run from Line38 onward.
    ''' </summary>
    Friend WithEvents Line25 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line35 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line38 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line39 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Line41 through Line66 follow in unbroken order; Line40 is declared earlier, just after the
    ''' month labels.
    ''' </summary>
    Friend WithEvents Line41 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line42 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line43 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line44 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line45 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line46 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line47 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line48 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line49 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line50 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line51 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line52 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line53 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line54 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line55 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line56 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line57 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line58 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line59 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line60 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line61 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line62 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line63 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line64 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line65 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line66 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Label43 sits between Line66 and Line67, the last grid line declared in this class.
    ''' </summary>
    Friend WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line67 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Label22 and TxtShukeibi are the last controls declared; TxtShukeibi has no declared link to
    ''' 集計日.
    ''' </summary>
    Friend WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TxtShukeibi As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' 定員 is an Integer that starts at zero and is set nowhere in this class; if code divides by it
    ''' while it is still zero, integer division with \ throws DivideByZeroException, while division
    ''' with / gives a Double infinity or NaN.
    ''' </summary>
    Private 定員 As Integer
    ''' <summary>
    ''' 期間開始 and 期間終了 hold Date.MinValue until they are assigned. Nothing declared here keeps 期間終了
    ''' on or after 期間開始, or keeps the span within the twelve month columns.
    ''' </summary>
    Private 期間開始 As Date
    ''' <summary>
    ''' Both period fields are Private, so only code in the parts of this partial class can assign
    ''' them.
    ''' </summary>
    Private 期間終了 As Date
    ''' <summary>
    ''' 集計日 is separate from the period bounds and also starts at Date.MinValue. A date that was
    ''' never set can only be told apart by comparing it with that value.
    ''' </summary>
    Private 集計日 As Date
End Class
