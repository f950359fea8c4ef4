Partial Public Module fc
    ''' <summary>
    ''' A list of values for an SQL condition, each with the text it came with (ExtraList).
    ''' </summary>
    Public Class cSqlString
        Private mList As New List(Of String)
        Private mQuoteList As New List(Of String)
        Private mExtraList As New List(Of String)

        ''' <summary>
        ''' Adds iValue; is文字列 marks it as text, to be quoted with "'" in the SQL.
        ''' </summary>
        Public Sub Add(ByVal iValue As String, ByVal is文字列 As Boolean, Optional ByVal iExtra As String = "")
            mList.Add(iValue)
            mQuoteList.Add(If(is文字列, "'", ""))
            mExtraList.Add(iExtra)
        End Sub

        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return mList.Count = 0
            End Get
        End Property

        Public ReadOnly Property List As String()
            Get
                Return mList.ToArray
            End Get
        End Property

        Public ReadOnly Property ExtraList As String()
            Get
                Return mExtraList.ToArray
            End Get
        End Property
    End Class
End Module
