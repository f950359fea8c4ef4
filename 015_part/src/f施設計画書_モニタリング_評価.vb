''' <summary>
''' Declares a public class that has no members or behavior of its own.
''' </summary>
Public Class f施設計画書_モニタリング_評価
End Class
