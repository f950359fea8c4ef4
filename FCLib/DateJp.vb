Imports System.Text.RegularExpressions

''' <summary>
''' Date conversion that also reads Japanese-era dates ("令和6年4月1日", "R06/04/01", "平成元年…") and
''' "2024年4月1日", so it does not depend on the machine's calendar settings.
''' </summary>
Public NotInheritable Class DateJp
    ''' <summary>
    ''' The eras, newest first: name, letter, first day.
    ''' </summary>
    Public Shared ReadOnly 元号一覧 As Object(,) = {
        {"令和", "R", #5/1/2019#}, {"平成", "H", #1/8/1989#}, {"昭和", "S", #12/25/1926#}, {"大正", "T", #7/30/1912#}, {"明治", "M", #1/1/1868#}}

    Private Shared ReadOnly 和暦 As New Regex("^(明治|大正|昭和|平成|令和|[MTSHR])\s*(元|\d+)\s*[年/.\-]\s*(\d+)\s*[月/.\-]\s*(\d+)日?(.*)$", RegexOptions.IgnoreCase)

    ''' <summary>
    ''' As VB's CDate, with era and 年月日 text first turned into yyyy/MM/dd.
    ''' </summary>
    Public Shared Function [CDate](ByVal iValue As Object) As Date
        If TypeOf iValue Is String Then Return CDate(toWestern(CStr(iValue)))
        Return CDate(iValue)
    End Function

    Public Shared Function Parse(ByVal iValue As String) As Date
        Return [CDate](iValue)
    End Function

    Public Shared Function TryParse(ByVal iValue As String, ByRef oDate As Date) As Boolean
        If Not IsDate(iValue) Then Return False
        oDate = [CDate](iValue)
        Return True
    End Function

    Public Shared Function IsDate(ByVal iValue As Object) As Boolean
        If TypeOf iValue Is String Then Return Information.IsDate(toWestern(CStr(iValue)))
        Return Information.IsDate(iValue)
    End Function

    ''' <summary>
    ''' "元" (an era's first year) written as "01".
    ''' </summary>
    Public Shared Function 元To01(ByVal iValue As String) As String
        Return Replace(iValue, "元", "01")
    End Function

    Private Shared Function toWestern(ByVal s As String) As String
        s = s.Trim
        Dim m As Match = 和暦.Match(s)
        If m.Success Then
            For i As Integer = 0 To 元号一覧.GetLength(0) - 1
                If m.Groups(1).Value = CStr(元号一覧(i, 0)) OrElse String.Compare(m.Groups(1).Value, CStr(元号一覧(i, 1)), True) = 0 Then
                    Dim y As Integer = If(m.Groups(2).Value = "元", 1, CInt(m.Groups(2).Value))
                    Return (CType(元号一覧(i, 2), Date).Year + y - 1) & "/" & m.Groups(3).Value & "/" & m.Groups(4).Value & m.Groups(5).Value
                End If
            Next
        End If
        Return Regex.Replace(s, "^(\d{4})年(\d{1,2})月(\d{1,2})日", "$1/$2/$3")
    End Function
End Class
