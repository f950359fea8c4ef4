''' <summary>
''' Declares a public class whose declaration here adds no members or behavior.
''' </summary>
Public Class fR4_9_週間サービス計画

End Class
