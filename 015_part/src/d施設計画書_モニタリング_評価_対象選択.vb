''' <summary>
''' Declares a public class with no members, state or behavior.
''' </summary>
Public Class d施設計画書_モニタリング_評価_対象選択

End Class
