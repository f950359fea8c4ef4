Module m日常業務_日誌
    ''' <summary>True while a log template is loaded: the rows are then read by template number and shown as template rows.</summary>
    Public mIs日誌_ひな型作成モード As Boolean
End Module
