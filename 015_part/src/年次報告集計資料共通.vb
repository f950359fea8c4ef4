' Helpers that read DataRow, DataRowView and report field values into Integer, String, Date and
' month-label values, mapping DBNull to 0, "" or the Date default; the report-field overloads also
' map Nothing. NJ部品作成 builds a SectionReport's sections and controls by reflection and orders the
' sections for printing. It places each control through a name-to-section function, and the two 配置
' functions supply that mapping for two report layouts. The names those functions return must
' match declared section member names, because the lookup goes by the Name each section is given
' from its member.
Imports System.Reflection
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel

Module 年次報告集計資料共通
    ''' <summary>
    ''' A column name that the row's table lacks makes the indexer throw rather than return 0.
    ''' </summary>
    Public Function NJGetInt(ByVal row As DataRow, ByVal columnName As String) As Integer
        If IsDBNull(row(columnName)) Then
            Return 0
        Else
            ' CInt rounds a fractional value to the nearest even integer, and it throws on text it
            ' cannot convert.
            Return CInt(row(columnName))
        End If
    End Function
    ''' <summary>
    ''' Same conversion rules as the DataRow overload.
    ''' </summary>
    Public Function NJGetInt(ByVal row As DataRowView, ByVal columnName As String) As Integer
        If IsDBNull(row(columnName)) Then
            Return 0
        Else
            Return CInt(row(columnName))
        End If
    End Function

    Public Function NJGetInt(ByVal field As GrapeCity.ActiveReports.Data.FieldCollection, ByVal columnName As String) As Integer
        ' Report field values may be Nothing as well as DBNull, and both read as 0. The DataRow
        ' overloads check only for DBNull.
        If IsDBNull(field(columnName).Value) OrElse IsNothing(field(columnName).Value) Then
            Return 0
        Else
            Return CInt(field(columnName).Value)
        End If
    End Function

    ''' <summary>
    ''' DBNull and a stored empty string both give "", so callers cannot tell them apart.
    ''' </summary>
    Public Function NJGetString(ByVal row As DataRow, ByVal columnName As String) As String
        If IsDBNull(row(columnName)) Then
            Return ""
        Else
            Return CStr(row(columnName))
        End If
    End Function
    Public Function NJGetString(ByVal row As DataRowView, ByVal columnName As String) As String
        If IsDBNull(row(columnName)) Then
            Return ""
        Else
            Return CStr(row(columnName))
        End If
    End Function
    Public Function NJGetString(ByVal field As GrapeCity.ActiveReports.Data.FieldCollection, ByVal columnName As String) As String
        If IsDBNull(field(columnName).Value) OrElse IsNothing(field(columnName).Value) Then
            Return ""
        Else
            ' ToString formats non-string values such as dates with the current culture.
            Return field(columnName).Value.ToString()
        End If
    End Function
    Public Function NJGetDate(ByVal row As DataRow, ByVal columnName As String) As Date
        If IsDBNull(row(columnName)) Then
            ' Nothing here is the Date default, so callers cannot tell a DBNull date from
            ' 01/01/0001.
            Return Nothing
        Else
            Return CDate(row(columnName))
        End If
    End Function
    Public Function NJGetDate(ByVal row As DataRowView, ByVal columnName As String) As Date
        If IsDBNull(row(columnName)) Then
            Return Nothing
        Else
            Return CDate(row(columnName))
        End If
    End Function

    Public Function NJGetDate(ByVal field As GrapeCity.ActiveReports.Data.FieldCollection, ByVal columnName As String) As Date
        If IsDBNull(field(columnName).Value) OrElse IsNothing(field(columnName).Value) Then
            Return Nothing
        Else
            Return CDate(field(columnName).Value)
        End If
    End Function
    ''' <summary>
    ''' Gives "" for DBNull, Nothing or the Date default; otherwise gives the month number followed
    ''' by 月, with full-width digits unless isWidth is False.
    ''' </summary>
    Public Function NJGetM月(ByVal field As GrapeCity.ActiveReports.Data.FieldCollection, ByVal columnName As String, Optional ByVal isWidth As Boolean = True) As String
        If IsDBNull(field(columnName).Value) OrElse IsNothing(field(columnName).Value) Then
            Return ""
        ElseIf CDate(field(columnName).Value) = Nothing Then
            Return ""
        Else
            If (isWidth) Then
                ' vbWide makes the digits full-width, so month 3 gives "３月" and month 12 gives
                ' "１２月".
                Return StrConv(CDate(field(columnName).Value).Month.ToString(), vbWide) & "月"
            Else
                Return CDate(field(columnName).Value).Month.ToString() & "月"
            End If
        End If
    End Function

    ''' <summary>
    ''' デザイナのコードがない帳票の部品作成：帳票が宣言している各セクションと各部品を（宣言の名前で）作り、
    ''' 部品は 配置(名前) が返す名前のセクション（Nothing または該当なしなら明細）に入れる。
    ''' セクションは印刷の順に加え、明細を宣言していない帳票には明細を作る。用紙は他の年次報告資料と同じ横向き。
    ''' </summary>
    Public Sub NJ部品作成(rpt As SectionReport, 配置 As Func(Of String, String))
        ' DeclaredOnly limits the search to members declared on the report's own class, not those
        ' inherited from SectionReport.
        Const 対象 As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly
        Dim 部品 As New Dictionary(Of String, Object)
        Dim Is部品 = Function(t As Type) GetType(ARControl).IsAssignableFrom(t) OrElse GetType(Section).IsAssignableFrom(t)
        ' Activator.CreateInstance needs a public parameterless constructor on each member's type
        ' and throws if there is none.
        For Each p In rpt.GetType().GetProperties(対象).Where(Function(x) x.CanWrite AndAlso Is部品(x.PropertyType))
            部品(p.Name) = Activator.CreateInstance(p.PropertyType)
            p.SetValue(rpt, 部品(p.Name))
        Next
        ' Names starting with "_" are skipped, which excludes the "_Name" backing fields of
        ' auto-properties so those members are not given a second, separate instance.
        For Each f In rpt.GetType().GetFields(対象).Where(Function(x) Not x.Name.StartsWith("_") AndAlso Is部品(x.FieldType))
            部品(f.Name) = Activator.CreateInstance(f.FieldType)
            f.SetValue(rpt, 部品(f.Name))
        Next
        ' Types missing from this array get index -1 and sort ahead of PageHeader.
        Dim 順 = {GetType(PageHeader), GetType(ReportHeader), GetType(GroupHeader), GetType(Detail), GetType(GroupFooter), GetType(ReportFooter), GetType(PageFooter)}
        Dim セクション = 部品.Where(Function(kv) TypeOf kv.Value Is Section).ToDictionary(Function(kv) kv.Key, Function(kv) DirectCast(kv.Value, Section))
        If Not セクション.ContainsKey("Detail") Then セクション("Detail") = New Detail
        ' OrderBy is stable, so sections of the same type stay in dictionary enumeration order;
        ' for example PageHeader, GroupHeader1, Detail, GroupFooter1, PageFooter are added in that
        ' order.
        For Each kv In セクション.OrderBy(Function(x) Array.IndexOf(順, x.Value.GetType()))
            ' The member name becomes the section name, which is the name the placement functions
            ' return.
            kv.Value.Name = kv.Key
            rpt.Sections.Add(kv.Value)
        Next
        For Each kv In 部品.Where(Function(x) TypeOf x.Value Is ARControl)
            Dim 部 = DirectCast(kv.Value, ARControl)
            部.Name = kv.Key
            Dim sec As Section = Nothing
            If Not セクション.TryGetValue(If(配置(kv.Key), "Detail"), sec) Then sec = セクション("Detail")
            sec.Controls.Add(部)
        Next
        rpt.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
    End Sub

    ''' <summary>
    ''' 事業収入推移表の部品の配置：月の見出しと印刷日・対象期間・集計日時はページヘッダー、事業所名とページ番号はページフッター、
    ''' 利用者数と外泊・社福軽減の行はグループヘッダー、付帯サービス・総合計・前年・対前年比の行はグループフッター、他の数値は明細
    ''' </summary>
    Public Function NJ事業収入推移表の配置(名前 As String) As String
        ' Checks run in order and the first match wins; for example "Lbl月3" goes to PageHeader.
        If 名前.StartsWith("Lbl月") OrElse {"TxtPrintDate", "TxtHiduke", "TxtShukeibi", "Txt対象サービス"}.Contains(名前) Then Return "PageHeader"
        If {"TxtJigyosho", "Txt現在ページ", "Txt最大ページ", "TextBox13"}.Contains(名前) Then Return "PageFooter"
        ' These are prefix matches, so for example "Txt利用実人数1" lands in GroupHeader1.
        If {"Txt利用実人数", "Txt利用延べ人数", "Txt外泊日数", "Txt社福軽減"}.Any(Function(x) 名前.StartsWith(x)) Then Return "GroupHeader1"
        If {"Txt付帯サービス", "Txt総合計", "Txt前年", "Txt対前年比"}.Any(Function(x) 名前.StartsWith(x)) Then Return "GroupFooter1"
        ' Remaining Txt names go to Detail; every other name, such as labels or lines, goes to
        ' PageHeader.
        Return If(名前.StartsWith("Txt"), "Detail", "PageHeader")
    End Function

    ''' <summary>
    ''' 利用状況推移表の部品の配置：印刷日・対象期間・集計日時はページヘッダー、事業所名とページ番号はページフッター、他は明細
    ''' </summary>
    Public Function NJ利用状況推移表の配置(名前 As String) As String
        ' Only exact names match here, unlike the prefix rules of the income table.
        If {"TxtPrintDate", "TxtHiduke", "TxtShukeibi", "Txt対象サービス"}.Contains(名前) Then Return "PageHeader"
        If {"TxtJigyosho", "Txt現在ページ", "Txt最大ページ", "TextBox13"}.Contains(名前) Then Return "PageFooter"
        Return "Detail"
    End Function
End Module
