''' <summary>
''' Declares a public class that has no members, fields or behavior.
''' </summary>
Public Class fR4_8_総合計画書2

End Class
