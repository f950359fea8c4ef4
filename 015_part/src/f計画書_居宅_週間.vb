''' <summary>
''' Declares the public class; this declaration adds no members or behavior.
''' </summary>
Public Class f計画書_居宅_週間

End Class
