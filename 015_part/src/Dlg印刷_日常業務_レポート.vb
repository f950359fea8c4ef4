''' <summary>
''' Declares the dialog class with no fields, methods or handlers of its own.
''' </summary>
Public Class Dlg印刷_日常業務_レポート

End Class
