Imports System.Text.RegularExpressions

''' <summary>
''' The tables and columns a program's DDL (its CREATE TABLE script) defines.
''' </summary>
Public Module mSchema
    ''' <summary>
    ''' Table name → its column names, in DDL order.
    ''' </summary>
    Public SchemaList As New Dictionary(Of String, List(Of String))

    ''' <summary>
    ''' Fills SchemaList from iDDL; False when it defines no table. isDataRecovery changes nothing here.
    ''' </summary>
    Public Function MakeSchemaList(ByVal iDDL As String, Optional ByVal isDataRecovery As Boolean = False) As Boolean
        SchemaList.Clear()
        For Each t As Match In Regex.Matches(iDDL, "CREATE TABLE \[dbo\]\.\[([^\]]+)\] \(([\s\S]*?)\n\)", RegexOptions.IgnoreCase)
            Dim cols As New List(Of String)
            For Each c As Match In Regex.Matches(t.Groups(2).Value, "^\s*\[([^\]]+)\]", RegexOptions.Multiline)
                cols.Add(c.Groups(1).Value)
            Next
            SchemaList(t.Groups(1).Value) = cols
        Next
        Return 0 < SchemaList.Count
    End Function
End Module
