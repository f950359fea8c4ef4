''' <summary>Pairs in the order kept; Item(key) gives the value of the first pair with that key, GetValues the values.</summary>
Partial Public Class PairList(Of TKey, TValue)
    Inherits List(Of KeyValuePair(Of TKey, TValue))

    Public Overloads Sub Add(key As TKey, value As TValue)
        Add(New KeyValuePair(Of TKey, TValue)(key, value))
    End Sub

    Public Function GetValues() As TValue()
        Return ConvertAll(Function(p) p.Value).ToArray
    End Function

    Default Public Overloads ReadOnly Property Item(key As TKey) As TValue
        Get
            Return Find(Function(p) Equals(p.Key, key)).Value
        End Get
    End Property
End Class
