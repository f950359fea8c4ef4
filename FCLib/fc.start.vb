Partial Public Module fc
    ''' <summary>The full-width space (U+3000) that may part family and given names.</summary>
    Public Const FC_U3000 As String = ChrW(&H3000)

    ''' <summary>
    ''' Drops the three cursors so that the next use opens them again; with isPropResを使う False the server and
    ''' database are read again from the ini ([MSEE]), as the login screen has just changed them there.
    ''' </summary>
    Public Sub _AdoObj_ReNew(ByVal isPropResを使う As Boolean)
        _AdoObj_CloseAll()
        mAdoObj_Upd = Nothing : mAdoObj_Seq = Nothing : mAdoObj_Cash = Nothing
        If Not isPropResを使う Then PropRes.SQL_DbName = ""
    End Sub
End Module
