''' <summary>
''' Declares a class with no members, so it adds no fields, methods or handlers of its own.
''' </summary>
Public Class fひな型_TOP画面_特養老健版

End Class
