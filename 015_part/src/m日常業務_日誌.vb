Module m日常業務_日誌
    ''' <summary>True while a log template is loaded: the rows are then read by template number and shown as template rows.</summary>
    Public mIs日誌_ひな型作成モード As Boolean
    ''' <summary>How the journal screen was opened: 0 views (rows read-only), otherwise creates; and the print page mode.</summary>
    Public m日誌作成モード, m日誌閲覧モード As Integer
End Module
