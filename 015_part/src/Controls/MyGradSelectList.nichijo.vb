Partial Public Class MyGradSelectList
    ''' <summary>Selects the entry cd (as ListIndex does); an entry not in the list selects none.</summary>
    Public Sub ListSelect(cd As cComboData)
        ListIndex = List.IndexOf(cd)
    End Sub
End Class
