''' <summary>
''' Declares the class with an empty body, adding no fields or behavior.
''' </summary>
Public Class fV4_計画書_施設_日課計画表

End Class
