''' <summary>
''' Print dialog type that the sheets-1-to-3 print class creates and drives.
''' </summary>
Public Class Dlg印刷_サービス計画_施設サービス計画_1_2_3

End Class
