' Builds the whole layout in code when the report is constructed. The page header holds the title,
' the target, the period and one heading per column, and the detail row holds one bound text box
' per column. Headings and boxes come from the same loop over 列, so each heading sits above its
' box at the same left offset.
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

''' <summary>
''' 入退所者一覧表：入所者または退所者を 1 人 1 行（氏名・性別・入退所日・状況・介護度）で印刷する。
''' ページヘッダーに帳票名、対象（入所者／退所者）と対象期間（出力条件の開始日～終了日）、列の見出し。
''' </summary>
Public Class rpt入退所者一覧表
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Each entry is both the detail field name and the heading text. Only 入退所日和暦 gets a different
    ''' heading.
    ''' </summary>
    Private Shared ReadOnly 列 As String() = {"氏名", "性別", "入退所日和暦", "状況", "介護度"}

    ''' <summary>
    ''' With both flags true the report reads as 入所. With neither flag set, the target is blank and
    ''' the date heading says 退所日.
    ''' </summary>
    Public Sub New(出力条件 As Hashtable, 入所 As Boolean, 退所 As Boolean)
        Dim 見出し As New PageHeader With {.Name = "PageHeader", .Height = 0.85!}
        見出し.Controls.Add(New Label With {.Name = "Label1", .Text = "入退所者一覧表", .Width = 10.5!, .Height = 0.3!, .Alignment = TextAlignment.Center})
        見出し.Controls.Add(New TextBox With {.Name = "TxtService", .Text = If(入所, "対象：入所者", If(退所, "対象：退所者", "")), .Top = 0.35!, .Width = 3, .Height = 0.2!})
        見出し.Controls.Add(New TextBox With {.Name = "TxtHiduke", .Left = 3, .Top = 0.35!, .Width = 4, .Height = 0.2!,
            .Text = FCLib.fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("開始日")), False) & "～" & FCLib.fc.d日付関係.和暦YMD(DateJp.CDate(出力条件("終了日")), False)})
        Dim 明細 As New Detail With {.Name = "Detail", .Height = 0.25!}
        For i As Integer = 0 To 列.Length - 1
            見出し.Controls.Add(New Label With {.Name = "Lbl" & 列(i), .Left = i * 2, .Top = 0.6!, .Width = 2, .Height = 0.2!,
                .Text = If(列(i) = "入退所日和暦", If(入所, "入所日", "退所日"), 列(i))})
            明細.Controls.Add(New TextBox With {.Name = "Txt" & 列(i), .DataField = 列(i), .Left = i * 2, .Width = 2, .Height = 0.2!})
        Next
        Me.Sections.Add(見出し)
        Me.Sections.Add(明細)
        Me.PageSettings.Orientation = PageOrientation.Landscape
    End Sub
End Class
