''' <summary>改善報告の発生場所（発生場所名・発生場所説明）の設定。</summary>
Public Class d改善報告_発生場所設定
    Inherits d改善報告_区分設定_基本

    ''' <summary>
    ''' The empty color column hides btn色 and leaves colors unread and unwritten.
    ''' </summary>
    Public Sub New()
        MyBase.New("発生場所設定", TBL_改善報告_発生場所, "PK_発生場所Key", "発生場所名", "発生場所説明", "", AddressOf 改善報告_発生場所ReloadCashData)
    End Sub
End Class
