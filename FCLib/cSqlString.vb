Partial Public Module fc
    ''' <summary>
    ''' A list of values for an SQL condition, each with the text it came with (ExtraList).
    ''' </summary>
    Public Class cSqlString
        Private mList As New List(Of String)
        Private mQuoteList As New List(Of String)
        Private mExtraList As New List(Of String)
        Private mSeparator As String = ","

        ''' <summary>
        ''' Adds iValue; is文字列 marks it as text, to be quoted with "'" in the SQL.
        ''' </summary>
        Public Sub Add(ByVal iValue As String, ByVal is文字列 As Boolean, Optional ByVal iExtra As String = "")
            mList.Add(iValue)
            mQuoteList.Add(If(is文字列, "'", ""))
            mExtraList.Add(iExtra)
        End Sub

        ''' <summary>
        ''' Adds iValue, to be written between iQuote and joined to the others by iSeparator.
        ''' </summary>
        Public Sub Add(ByVal iValue As String, ByVal iQuote As String, ByVal iSeparator As String, Optional ByVal iExtra As String = "")
            mList.Add(iValue)
            mQuoteList.Add(iQuote)
            mExtraList.Add(iExtra)
            mSeparator = iSeparator
        End Sub

        ''' <summary>
        ''' As Add(iValue, iQuote, iSeparator, iExtra); with is重複なし a value already held is not added again.
        ''' </summary>
        Public Sub Add(ByVal iValue As String, ByVal is重複なし As Boolean, ByVal iQuote As String, ByVal iSeparator As String, Optional ByVal iExtra As String = "")
            If is重複なし AndAlso mList.Contains(iValue) Then Return
            Add(iValue, iQuote, iSeparator, iExtra)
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

        ''' <summary>
        ''' iValue when the list holds it, else "".
        ''' </summary>
        Public Function Find(ByVal iValue As String) As String
            Return If(mList.Contains(iValue), iValue, "")
        End Function

        ''' <summary>
        ''' The values, each between its quote, joined by the separator: "'a','b'".
        ''' </summary>
        Public Function TextExceptSQL() As String
            Dim ret As New List(Of String)
            For i As Integer = 0 To mList.Count - 1
                ret.Add(mQuoteList(i) & Replace(mList(i), mQuoteList(i), mQuoteList(i) & mQuoteList(i)) & mQuoteList(i))
            Next
            Return String.Join(mSeparator, ret)
        End Function

        ''' <summary>
        ''' "[iCol] In ('a','b')" (is除外: Not In), after " And " when isAnd; "" when the list is empty.
        ''' </summary>
        Public Function Text(ByVal iCol As String, Optional ByVal isAnd As Boolean = False, Optional ByVal is除外 As Boolean = False) As String
            If IsEmpty Then Return ""
            If Not iCol.StartsWith("[") Then iCol = "[" & iCol & "]"
            Return If(isAnd, " And ", "") & iCol & If(is除外, " Not In (", " In (") & TextExceptSQL() & ")"
        End Function
    End Class
End Module
