''' <summary>
''' Declares a public class whose body here adds no members or behavior.
''' </summary>
Public Class f日常業務_報告連絡

End Class
