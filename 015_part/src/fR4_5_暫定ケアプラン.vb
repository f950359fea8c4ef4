''' <summary>
''' Declares a public class with no fields, methods or other members.
''' </summary>
Public Class fR4_5_暫定ケアプラン

End Class
