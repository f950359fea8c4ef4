Option Strict Off
Option Explicit On

''' <summary>
''' Whole-file CSV reading and writing in Shift_JIS, the code page of the exports and imports.
''' </summary>
Public Class cCsvFile

    Private Shared ReadOnly SJIS As System.Text.Encoding = System.Text.Encoding.GetEncoding(932)

    ''' <summary>
    ''' Writes the lines with CRLF after each. A failure is shown and returns False.
    ''' </summary>
    Public Shared Function WriteAll(ByVal iLines() As String, ByVal iFilePath As String) As Boolean
        Try
            System.IO.File.WriteAllLines(iFilePath, iLines, SJIS)
            Return True
        Catch ex As Exception
            MsgBox("CSVファイルの書き出しに失敗しました。" & vbCr & iFilePath & vbCr & ex.Message, MsgBoxStyle.Exclamation)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads every non-empty line into its fields, split at commas outside double quotes. With
    ''' isQuote付きのまま the fields keep their quotes; otherwise the quotes are taken off.
    ''' </summary>
    Public Shared Sub ReadAll(ByVal iFilePath As String, ByRef oRows As List(Of List(Of String)), Optional ByVal isQuote付きのまま As Boolean = False)
        oRows = New List(Of List(Of String))
        For Each line As String In System.IO.File.ReadAllLines(iFilePath, SJIS)
            If line = "" Then Continue For
            Dim row As New List(Of String)
            Dim field As New System.Text.StringBuilder
            Dim inQuote As Boolean = False
            For Each c As Char In line
                If c = """"c Then inQuote = Not inQuote
                If c = ","c AndAlso Not inQuote Then
                    row.Add(field.ToString) : field.Clear()
                ElseIf c <> """"c OrElse isQuote付きのまま Then
                    field.Append(c)
                End If
            Next
            row.Add(field.ToString)
            oRows.Add(row)
        Next
    End Sub

End Class
