''' <summary>
''' Declares the class; this declaration adds no members or behavior.
''' </summary>
Public Class fR4_7_総合計画書1


End Class
