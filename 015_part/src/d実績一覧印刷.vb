''' <summary>
''' Declares a public class with no members, holding no state or behavior.
''' </summary>
Public Class d実績一覧印刷

End Class
