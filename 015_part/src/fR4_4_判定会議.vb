''' <summary>
''' Declares a public class that has no fields, methods or behavior of its own.
''' </summary>
Public Class fR4_4_判定会議

End Class
