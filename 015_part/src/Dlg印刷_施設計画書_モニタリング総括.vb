''' <summary>
''' Declares this dialog class with no members or behavior of its own.
''' </summary>
Public Class Dlg印刷_施設計画書_モニタリング総括

End Class
