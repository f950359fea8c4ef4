Partial Public Class MyGradSelectList
    ''' <summary>Removes the entry at index (the caller refreshes the rows).</summary>
    Public Sub ListDel(index As Integer)
        List.RemoveAt(index)
    End Sub
End Class
