Imports System.IO
Imports System.Text

''' <summary>
''' Writes CSV rows: each field in double quotes with inner quotes doubled, Nothing and DBNull as
''' an empty field, dates as yyyy/MM/dd HH:mm:ss, rows ended by CRLF.
''' </summary>
Friend Class CsvWriter
    Implements IDisposable

    Private ReadOnly _writer As TextWriter
    Private ReadOnly _ownsWriter As Boolean
    Private _fieldCount As Integer

    ''' <summary>
    ''' How Boolean values are written.
    ''' </summary>
    Public Property BoolValue As CsvBoolValue

    ''' <summary>
    ''' Writes to the given writer, which stays open after Dispose.
    ''' </summary>
    Public Sub New(writer As TextWriter)
        _writer = writer
    End Sub

    ''' <summary>
    ''' Writes a UTF-8 file with a byte order mark, like the sales CSV.
    ''' </summary>
    Public Sub New(path As String, append As Boolean)
        _writer = New StreamWriter(path, append, New UTF8Encoding(True))
        _ownsWriter = True
    End Sub

    Public Sub WriteField(value As Object)
        If _fieldCount > 0 Then _writer.Write(",")
        _fieldCount += 1
        If value Is Nothing OrElse IsDBNull(value) Then Return

        Dim text As String
        If TypeOf value Is Boolean Then
            text = If(BoolValue = CsvBoolValue.OneZero, If(CBool(value), "1", "0"), value.ToString())
        ElseIf TypeOf value Is DateTime Then
            text = CDate(value).ToString("yyyy/MM/dd HH:mm:ss")
        Else
            text = value.ToString()
        End If
        _writer.Write("""" & text.Replace("""", """""") & """")
    End Sub

    ''' <summary>
    ''' Writes the given fields after any written by WriteField, then ends the row.
    ''' </summary>
    Public Sub WriteLine(ParamArray fields As Object())
        For Each field In fields
            WriteField(field)
        Next
        _writer.Write(vbCrLf)
        _fieldCount = 0
    End Sub

    ''' <summary>
    ''' Writes every row of the reader, after a row of its column names when withHeader is True.
    ''' </summary>
    Public Sub WriteLines(reader As IDataReader, withHeader As Boolean)
        If withHeader Then
            WriteLine(Enumerable.Range(0, reader.FieldCount).Select(Function(i) CObj(reader.GetName(i))).ToArray())
        End If
        While reader.Read()
            Dim values(reader.FieldCount - 1) As Object
            reader.GetValues(values)
            WriteLine(values)
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If _ownsWriter Then _writer.Dispose() Else _writer.Flush()
    End Sub

End Class
