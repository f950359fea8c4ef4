Partial Public Class fc郵便番号辞書
    ''' <summary>
    ''' Codes beginning 849: no addresses for them are in the dictionary, so this is the empty
    ''' one-pair table of yubinListProc000 and every such code gives "".
    ''' </summary>
    Private Function yubinListProc849(ByVal iCode As String) As String
        Dim wList(1) As String
        wList(0) = "" : wList(1) = ""
        Return yubinSub(iCode, wList)
    End Function
End Class
