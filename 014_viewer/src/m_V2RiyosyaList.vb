''' <summary>
''' The resident list that reads its rows from the shared cursor fc.AdoObj_Seq.
''' </summary>
Module m_V2RiyosyaList
    ''' <summary>
    ''' Set when another read took the shared cursor before the list had read all its rows; the
    ''' list is then incomplete and must be read again.
    ''' </summary>
    Public IsRiyosyaList無効 As Boolean = False

    Public Sub InvalidateRiyosyaList()
        IsRiyosyaList無効 = True
    End Sub
End Module
