' Adds a private, initially unallocated array of yubinListProc to the partial class.
Partial Public Class fc郵便番号辞書

    Private yubinProcList() As yubinListProc
End Class
