Partial Module mCashManager
    ''' <summary>The unread-mail notice state, moved on by the mail count check.</summary>
    Public _メール着信モード As en.メール着信モード
End Module
