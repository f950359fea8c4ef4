Module 年次報告集計資料共通
    Public Function NJGetInt(ByVal row As DataRow, ByVal columnName As String) As Integer
        If IsDBNull(row(columnName)) Then
            Return 0
        Else
            ' CInt rounds a fractional value to the nearest even integer, and it throws on text it
            ' cannot convert.
            Return CInt(row(columnName))
        End If
    End Function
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
End Module
