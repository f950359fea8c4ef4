''' <summary>
''' Declares a public class that defines no members in this code.
''' </summary>
Public Class f施設計画書_モニタリング_総括

End Class
