''' <summary>
''' Declares fR4_4_オリジナル, which adds no members here.
''' </summary>
Public Class fR4_4_オリジナル

End Class
