''' <summary>
''' Declares a public class with no members, fields or behavior of its own.
''' </summary>
Public Class fR4_12_見直し判定


End Class
