''' <summary>
''' The two-digit service kind codes that the statistics print (c印刷_実績集計印刷) groups by; Integers, so the
''' 自社情報 look-ups keyed by the code's text find them.
''' </summary>
Public Class SVcode
    Public Const 訪問介護 As Integer = 11
    Public Const 通所介護 As Integer = 15
End Class
