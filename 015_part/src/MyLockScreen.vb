''' <summary>
''' The sheet this computer has open (Run sets it on each dispatch and TOP on closing): the screen it holds.
''' </summary>
Module MyLockScreen
    Public ロック中の画面 As en.タブシート_番号 = en.タブシート_番号.TOP

    Public Sub Update画面ロック情報(ByVal iMinorNo As en.タブシート_番号)
        ロック中の画面 = iMinorNo
    End Sub
End Module

''' <summary>
''' The same for the 売掛入金管理 screen: whether this computer holds it.
''' </summary>
Module MyLockScreen_売掛入金管理画面用
    Public Is売掛入金管理画面を使用中 As Boolean

    Public Sub Update画面ロック情報(ByVal iMinorNo As en.タブシート_番号)
        Is売掛入金管理画面を使用中 = (iMinorNo = en.タブシート_番号.請求_売掛入金管理)
    End Sub
End Module
