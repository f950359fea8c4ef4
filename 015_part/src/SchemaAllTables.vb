Imports FCLib

''' <summary>
''' The tables and columns of the program's DDL (My.Resources.CreateTable_SQL_V6_施設版), as the DB maintenance
''' dialog compares them with a database.
''' </summary>
Public Module mSchemaAllTables
    Public Class SCHEMA_COLS
        Public colName As String
    End Class

    Public Class SCHEMA_TBLS
        Public TableName As String
        Public cols As New List(Of SCHEMA_COLS)
    End Class

    Public ReadOnly Property SchemaAllTables As List(Of SCHEMA_TBLS)
        Get
            If mSchema.SchemaList.Count = 0 Then mSchema.MakeSchemaList(My.Resources.CreateTable_SQL_V6_施設版)
            Return mSchema.SchemaList.Select(Function(t) New SCHEMA_TBLS With {.TableName = t.Key, .cols = t.Value.Select(Function(c) New SCHEMA_COLS With {.colName = c}).ToList}).ToList
        End Get
    End Property
End Module
